' Handles the main form's events for building an image out of a base picture and a set of part
' pictures. An image file dropped on any of sixteen labels is loaded into the picture box that
' label stands for, chosen by the label's upper-cased name, and a matching set of clear buttons
' disposes those images again. Dropping a base file also tries to load a companion sample file,
' and each drop then sets whether preview and save are allowed, which depends only on picBaseFile
' holding an image. Preview and save both build the output through subImageCrt, and several
' handlers re-run TreeView_AfterSelect for the selected node to reload its state.
Partial Public Class FormMain
    Inherits System.Windows.Forms.Form




    ''' <summary>
    ''' Opens the target held in cstrFoxhp through the shell's default handler, which is what lets
    ''' Process.Start work with a non-executable target.
    ''' </summary>
    Private Sub picLink_Click(ByVal sender As Object, ByVal e As EventArgs) Handles picLink.Click
        ' Any failure to launch is swallowed on purpose, so a missing browser or bad target never
        ' reaches subErrMsgShow or interrupts the user.
        Try
            System.Diagnostics.Process.Start(cstrFoxhp)
        Catch ex As Exception
            'なにもしない
        End Try
    End Sub

    ''' <summary>
    ''' Decides while the drag is over a label whether the drop cursor shows Copy or None;
    ''' lbl_DragDrop repeats the same extension test, so both handlers must be changed together.
    ''' </summary>
    Private Sub lbl_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) _
            Handles _
        lblKumeiFuda.DragEnter, lblSyahyo.DragEnter, lblHeadMark.DragEnter, lblNoplateFbase.DragEnter, lblSyubetuFuda.DragEnter, lblUnban3.DragEnter, lblUnban2.DragEnter, lblUnban1.DragEnter, lblNoplateSbase.DragEnter, lblNoplateS.DragEnter, lblNoplateF.DragEnter, lblIkisakiMaku.DragEnter, lblMakerPlate.DragEnter, lblGousyaFuda.DragEnter, lblHoukoumaku.DragEnter, lblBaseFile.DragEnter

        Try
            ' Anything that is not a file-list drag, such as dragged text, is refused outright.
            Dim ret As Boolean = e.Data.GetDataPresent(DataFormats.FileDrop)
            If ret = True Then
                Dim paths() As String
                Try
                    paths = CType(e.Data.GetData(DataFormats.FileDrop, False), String())
                    ' Only the first dropped path is tested, case-insensitively, so dragging
                    ' "a.PNG" together with "b.txt" is accepted, while "b.txt" followed by "a.png"
                    ' is refused.
                    ret = paths(0).EndsWith(".bmp", StringComparison.CurrentCultureIgnoreCase) _
                          OrElse paths(0).EndsWith(".png", StringComparison.CurrentCultureIgnoreCase)
                    If ret = True Then
                        e.Effect = DragDropEffects.Copy
                    Else
                        e.Effect = DragDropEffects.None
                    End If
                Catch ex As Exception
                    ' If the file list cannot be read or is empty, the drop is still shown as
                    ' allowed; lbl_DragDrop then hits the same failure in its own inner Try and
                    ' quietly exits.
                    e.Effect = DragDropEffects.Copy
                End Try

            Else
                e.Effect = DragDropEffects.None

            End If
        Catch exExit As Exception
            ' Reports the exception message together with the class name and method name, found
            ' through reflection, instead of letting it escape the event.
            subErrMsgShow(exExit.Message, _
                           System.Reflection.MethodBase.GetCurrentMethod().DeclaringType.ToString, _
                           System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Try
    End Sub

    ''' <summary>
    ''' Restores the default cursor when a drag leaves any of the sixteen drop labels.
    ''' </summary>
    Private Sub lbl_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        lblKumeiFuda.DragLeave, lblSyahyo.DragLeave, lblHeadMark.DragLeave, lblNoplateFbase.DragLeave, lblSyubetuFuda.DragLeave, lblUnban3.DragLeave, lblUnban2.DragLeave, lblUnban1.DragLeave, lblNoplateSbase.DragLeave, lblNoplateS.DragLeave, lblNoplateF.DragLeave, lblIkisakiMaku.DragLeave, lblMakerPlate.DragLeave, lblGousyaFuda.DragLeave, lblHoukoumaku.DragLeave, lblBaseFile.DragLeave
        Try
            Me.Cursor = Cursors.Default
        Catch exExit As Exception
            subErrMsgShow(exExit.Message, _
                System.Reflection.MethodBase.GetCurrentMethod().DeclaringType.ToString, _
                System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the first dropped file into the picture box that belongs to the label it was dropped
    ''' on, then turns preview and save on or off to match whether a base image is present.
    ''' </summary>
    Private Sub lbl_DragDrop(ByVal sender As Object, ByVal e As DragEventArgs) Handles _
            lblNoplateFbase.DragDrop, lblSyahyo.DragDrop, lblNoplateS.DragDrop, lblNoplateSbase.DragDrop, lblNoplateF.DragDrop, lblMakerPlate.DragDrop, lblKumeiFuda.DragDrop, lblIkisakiMaku.DragDrop, lblHoukoumaku.DragDrop, lblHeadMark.DragDrop, lblGousyaFuda.DragDrop, lblBaseFile.DragDrop, lblUnban1.DragDrop, lblUnban2.DragDrop, lblUnban3.DragDrop, lblSyubetuFuda.DragDrop


        Dim l_Label As Label
        Dim l_FileName As String
        Dim paths() As String
        Dim sampleFile As String

        Dim intNoImage1 As Integer
        Dim intNoImage2 As Integer
        Dim intPoint As Integer
        
        Try


            ' The sender is always one of the labels listed in Handles, so the cast holds and its
            ' Name picks the branch further down.
            l_Label = CType(sender, Label)

            sampleFile = Nothing

            paths = Nothing
            l_FileName = Nothing

            ' If the dragged data holds no file list, or an empty one, the drop is ignored without
            ' any message and the button states are left as they were.
            Try
                paths = CType(e.Data.GetData(DataFormats.FileDrop, False), String())
                l_FileName = paths(0)
            Catch ex As Exception
                Exit Sub
            End Try
            ' This is the same .bmp or .png test as in lbl_DragEnter; when it fails nothing is
            ' loaded, but the button refresh below still runs.
            Dim blnImageFile As Boolean = paths(0).EndsWith(".bmp", StringComparison.CurrentCultureIgnoreCase) _
                    OrElse paths(0).EndsWith(".png", StringComparison.CurrentCultureIgnoreCase)

            Select Case blnImageFile

                Case True
                    'BASEファイルセット
                    Select Case UCase(l_Label.Name)
                        ' The base file resets the base state through subBasefileInit before
                        ' anything new is loaded into picBaseFile.
                        Case "LBLBASEFILE"
                            Call subBasefileInit()

                            ' Builds the companion sample path by putting "_tsmp" in front of the
                            ' last dot. For "C:\a\train.png" InStrRev returns 11, Substring(0, 10)
                            ' gives "C:\a\train" and Substring(10) gives ".png", so the result is
                            ' "C:\a\train_tsmp.png".
                            intPoint = InStrRev(l_FileName, ".")
                            ' With no dot in the path sampleFile stays Nothing, and the sample
                            ' load below simply ends up in its catch branch.
                            If intPoint > 0 Then
                                sampleFile = l_FileName.Substring(0, intPoint - 1) & "_tsmp" & l_FileName.Substring(intPoint - 1)
                            End If
                            ' The sample box shows its error placeholder first, so it never keeps
                            ' showing the sample of an earlier base while the new one loads.
                            picSampleFile.Image = DirectCast(picSampleFile.ErrorImage.Clone(), Image)
                            Try
                                picBaseFile.Load(l_FileName)
                            Catch ex As Exception

                                ' A base image that cannot be loaded goes to the outer catch; the
                                ' error is reported, and the label text, the restore button and
                                ' the preview and save states are all left unchanged.
                                Throw ex


                            End Try
                            Try
                                ' A missing or unreadable sample is not an error; the base image
                                ' alone is enough to go on.
                                picSampleFile.Load(sampleFile)
                            Catch ex As Exception
                                'baseの読み込みだけでいい場合はなにもしない
                                If picSampleFile.Image IsNot Nothing Then picSampleFile.Image.Dispose()
                                ' A clone is assigned so that a later Dispose of
                                ' picSampleFile.Image never disposes the shared ErrorImage itself.
                                picSampleFile.Image = DirectCast(picSampleFile.ErrorImage.Clone(), Image)
                            End Try

                            ' Marks the base as loaded by hand and enables btnClrCopy, which
                            ' btnClrCopy_Click uses to go back to the base chosen through the
                            ' tree.
                            lblBaseFile.Text = "手動ロード"
                            btnClrCopy.Enabled = True
                        Case "LBLHOUKOUMAKU"
                            ' Each part branch disposes the image it replaces before Load, freeing
                            ' its GDI resources at once instead of waiting for garbage collection.
                            If picHoukouMaku.Image IsNot Nothing Then
                                picHoukouMaku.Image.Dispose()
                                picHoukouMaku.Image = Nothing
                            End If
                            ' A Load failure here, for example a corrupt file, goes to the outer
                            ' catch after the old image has already been cleared, so the box is
                            ' left empty.
                            picHoukouMaku.Load(l_FileName)
                        Case "LBLSYUBETUFUDA"
                            If picSyubetuFuda.Image IsNot Nothing Then
                                picSyubetuFuda.Image.Dispose()
                                picSyubetuFuda.Image = Nothing
                            End If
                            picSyubetuFuda.Load(l_FileName)
                        Case "LBLGOUSYAFUDA"
                            If picGousyaFuda.Image IsNot Nothing Then
                                picGousyaFuda.Image.Dispose()
                                picGousyaFuda.Image = Nothing
                            End If
                            picGousyaFuda.Load(l_FileName)
                        Case "LBLHEADMARK"
                            If picHeadMark.Image IsNot Nothing Then
                                picHeadMark.Image.Dispose()
                                picHeadMark.Image = Nothing
                            End If
                            picHeadMark.Load(l_FileName)
                        Case "LBLMAKERPLATE"
                            If picMakerPlate.Image IsNot Nothing Then
                                picMakerPlate.Image.Dispose()
                                picMakerPlate.Image = Nothing
                            End If
                            picMakerPlate.Load(l_FileName)
                        Case "LBLKUMEIFUDA"
                            If picKumeiFuda.Image IsNot Nothing Then
                                picKumeiFuda.Image.Dispose()
                                picKumeiFuda.Image = Nothing
                            End If
                            picKumeiFuda.Load(l_FileName)
                        Case "LBLSYAHYO"
                            If picSyahyo.Image IsNot Nothing Then
                                picSyahyo.Image.Dispose()
                                picSyahyo.Image = Nothing
                            End If
                            picSyahyo.Load(l_FileName)
                        Case "LBLIKISAKIMAKU"
                            If picIkisakiMaku.Image IsNot Nothing Then
                                picIkisakiMaku.Image.Dispose()
                                picIkisakiMaku.Image = Nothing
                            End If
                            picIkisakiMaku.Load(l_FileName)
                        Case "LBLUNBAN1"
                            If picUnban1.Image IsNot Nothing Then
                                picUnban1.Image.Dispose()
                                picUnban1.Image = Nothing
                            End If
                            picUnban1.Load(l_FileName)

                        Case "LBLUNBAN2"
                            If picUnban2.Image IsNot Nothing Then
                                picUnban2.Image.Dispose()
                                picUnban2.Image = Nothing

                            End If
                            picUnban2.Load(l_FileName)
                        Case "LBLUNBAN3"
                            If picUnban3.Image IsNot Nothing Then
                                picUnban3.Image.Dispose()
                                picUnban3.Image = Nothing

                            End If
                            picUnban3.Load(l_FileName)
                        Case "LBLNOPLATEF"
                            ' The front number plate is not loaded directly; fncNoImageAdd gets
                            ' the target box, the file and the width, height, X and Y values from
                            ' the numeric controls.
                            intNoImage1 = fncNoImageAdd(picNoplateF, l_FileName, CInt(numNoplateFW.Value), CInt(numNoplateFH.Value), CInt(numNoStringFX.Value), CInt(numNoStringFY.Value))
                            ' A result of zero means the X value stays as it is; any other result
                            ' is written back as the new text X position. A value outside the
                            ' control's Minimum to Maximum range raises an exception that the
                            ' outer catch reports.
                            If intNoImage1 <> 0 Then
                                numNoStringFX.Value = intNoImage1
                            End If
                        Case "LBLNOPLATEFBASE"
                            If picNoplateFbase.Image IsNot Nothing Then
                                picNoplateFbase.Image.Dispose()
                                picNoplateFbase.Image = Nothing
                            End If
                            picNoplateFbase.Load(l_FileName)
                        Case "LBLNOPLATES"
                            ' The side number plate goes through the same fncNoImageAdd path as
                            ' the front plate, using its own S-numbered width, height and position
                            ' controls.
                            intNoImage2 = fncNoImageAdd(picNoplateS, l_FileName, CInt(numNoplateSW.Value), CInt(numNoplateSH.Value), CInt(numNoStringSX.Value), CInt(numNoStringSY.Value))
                            If intNoImage2 <> 0 Then
                                numNoStringSX.Value = intNoImage2
                            End If
                        Case "LBLNOPLATESBASE"
                            If picNoplateSbase.Image IsNot Nothing Then
                                picNoplateSbase.Image.Dispose()
                                picNoplateSbase.Image = Nothing
                            End If
                            picNoplateSbase.Load(l_FileName)
                    End Select

            End Select


            ' Preview, save and their menu items depend only on picBaseFile, so dropping parts
            ' without a base still leaves them disabled.
            If picBaseFile.Image Is Nothing = False Then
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

        Catch exExit As Exception
            subErrMsgShow(exExit.Message, _
                           System.Reflection.MethodBase.GetCurrentMethod().DeclaringType.ToString, _
                           System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Try

    End Sub

    ''' <summary>
    ''' Drops the hand-loaded base: clears the marker text, resets the base state, then re-runs the
    ''' tree selection handler for the selected node as if it had been picked again.
    ''' </summary>
    Private Sub btnClrCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClrCopy.Click
        Try
            lblBaseFile.Text = ""

            Call subBasefileInit()

            ' Passing Nothing as sender lets TreeView_AfterSelect run without a real tree event;
            ' this must come after subBasefileInit so the reload starts from a reset base.
            Call Me.TreeView_AfterSelect(Nothing, New TreeViewEventArgs(TreeView.SelectedNode))

            ' Disabled again until the next hand drop on lblBaseFile turns it back on.
            btnClrCopy.Enabled = False
        Catch exExit As Exception
            subErrMsgShow(exExit.Message, _
                           System.Reflection.MethodBase.GetCurrentMethod().DeclaringType.ToString, _
                           System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the composed image without saving; subImageCrt does all the work.
    ''' </summary>
    Private Sub btnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreview.Click
        Try
            Call subImageCrt()
        Catch exExit As Exception
            subErrMsgShow(exExit.Message, _
                           System.Reflection.MethodBase.GetCurrentMethod().DeclaringType.ToString, _
                           System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Try
    End Sub

    ''' <summary>
    ''' The image is rebuilt before it is saved, so subSaveFile always writes the result of the
    ''' current parts and settings, not an older preview.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            Call subImageCrt()
            ' If subImageCrt throws, subSaveFile is skipped and the error goes to the catch.
            Call subSaveFile()
        Catch exExit As Exception
            subErrMsgShow(exExit.Message, _
                           System.Reflection.MethodBase.GetCurrentMethod().DeclaringType.ToString, _
                           System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Try
    End Sub

    ''' <summary>
    ''' Runs once for the radio button being unchecked and once for the one being checked, so a
    ''' single size change runs the reload twice.
    ''' </summary>
    Private Sub radSize_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radSize512.CheckedChanged, radSize256.CheckedChanged, radSize128.CheckedChanged

        Try

            ' With no selection, or the root level selected (Level 0), there is nothing to reload.
            If TreeView.SelectedNode Is Nothing = True Then
                Exit Sub

            ElseIf TreeView.SelectedNode.Level <= 0 Then

                Exit Sub
            End If

            ' Reloads the selected node so its images follow the new output size.
            TreeView_AfterSelect(Nothing, New TreeViewEventArgs(TreeView.SelectedNode))

            ' Both number plates are cleared through their own clear handlers, called with Nothing
            ' arguments, since their size and position settings belong to the old output size.
            btnNoplateFClr_Click(Nothing, Nothing)
            btnNoplateSClr_Click(Nothing, Nothing)
        Catch exExit As Exception
            subErrMsgShow(exExit.Message, _
                           System.Reflection.MethodBase.GetCurrentMethod().DeclaringType.ToString, _
                           System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Try
    End Sub

    ''' <summary>
    ''' Switches all fifteen part picture boxes between Zoom, which fits the image into the box, and
    ''' Normal, which draws it at actual size from the top left; picBaseFile and picSampleFile are
    ''' not changed.
    ''' </summary>
    Private Sub radPic_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radPicNormal.CheckedChanged, radPicJust.CheckedChanged
        Try
            ' The mode comes from the sender's name, not from its Checked state, so any
            ' CheckedChanged raised by radPicJust picks Zoom and any raised by radPicNormal picks
            ' Normal.
            If CType(sender, RadioButton).Name.ToUpper = "RADPICJUST" Then
                picGousyaFuda.SizeMode = PictureBoxSizeMode.Zoom
                picHeadMark.SizeMode = PictureBoxSizeMode.Zoom
                picHoukouMaku.SizeMode = PictureBoxSizeMode.Zoom
                picIkisakiMaku.SizeMode = PictureBoxSizeMode.Zoom
                picKumeiFuda.SizeMode = PictureBoxSizeMode.Zoom
                picMakerPlate.SizeMode = PictureBoxSizeMode.Zoom
                picNoplateF.SizeMode = PictureBoxSizeMode.Zoom
                picNoplateFbase.SizeMode = PictureBoxSizeMode.Zoom
                picNoplateS.SizeMode = PictureBoxSizeMode.Zoom
                picNoplateSbase.SizeMode = PictureBoxSizeMode.Zoom
                picSyahyo.SizeMode = PictureBoxSizeMode.Zoom
                picSyubetuFuda.SizeMode = PictureBoxSizeMode.Zoom
                picUnban1.SizeMode = PictureBoxSizeMode.Zoom
                picUnban2.SizeMode = PictureBoxSizeMode.Zoom
                picUnban3.SizeMode = PictureBoxSizeMode.Zoom
            Else
                picGousyaFuda.SizeMode = PictureBoxSizeMode.Normal
                picHeadMark.SizeMode = PictureBoxSizeMode.Normal
                picHoukouMaku.SizeMode = PictureBoxSizeMode.Normal
                picIkisakiMaku.SizeMode = PictureBoxSizeMode.Normal
                picKumeiFuda.SizeMode = PictureBoxSizeMode.Normal
                picMakerPlate.SizeMode = PictureBoxSizeMode.Normal
                picNoplateF.SizeMode = PictureBoxSizeMode.Normal
                picNoplateFbase.SizeMode = PictureBoxSizeMode.Normal
                picNoplateS.SizeMode = PictureBoxSizeMode.Normal
                picNoplateSbase.SizeMode = PictureBoxSizeMode.Normal
                picSyahyo.SizeMode = PictureBoxSizeMode.Normal
                picSyubetuFuda.SizeMode = PictureBoxSizeMode.Normal
                picUnban1.SizeMode = PictureBoxSizeMode.Normal
                picUnban2.SizeMode = PictureBoxSizeMode.Normal
                picUnban3.SizeMode = PictureBoxSizeMode.Normal

            End If

        Catch exExit As Exception
            subErrMsgShow(exExit.Message, _
                           System.Reflection.MethodBase.GetCurrentMethod().DeclaringType.ToString, _
                           System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Try
    End Sub

    ''' <summary>
    ''' Opens FormSubp as a modal dialog for one of four sub-part slots, telling it which slot is
    ''' being edited and the sub-part number stored for it.
    ''' </summary>
    Private Sub btnSubpart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubpH.Click, btnSubpart3.Click, btnSubpart2.Click, btnSubpart1.Click
        Dim l_btn As Button
        Dim fsp As FormSubp

        Try
            l_btn = CType(sender, Button)

            fsp = New FormSubp

            ' Slot 0 (btnSubpH) starts with an empty sub-part number; slots 1 to 3 read Subpartno1
            ' to Subpartno3 from the madoPartsView row at mintSelRow, which must therefore point
            ' to a valid row.
            Select Case UCase(l_btn.Name)
                Case "BTNSUBPH"
                    fsp.prpHensyuNo = 0
                    fsp.prpSubPartNo = ""
                Case "BTNSUBPART1"
                    fsp.prpHensyuNo = 1
                    fsp.prpSubPartNo = madoPartsView.Item(mintSelRow)("Subpartno1").ToString
                Case "BTNSUBPART2"
                    fsp.prpHensyuNo = 2
                    fsp.prpSubPartNo = madoPartsView.Item(mintSelRow)("Subpartno2").ToString
                Case "BTNSUBPART3"
                    fsp.prpHensyuNo = 3
                    fsp.prpSubPartNo = madoPartsView.Item(mintSelRow)("Subpartno3").ToString
                Case Else
                    ' An unknown sender disposes the form it just made and leaves without showing
                    ' a dialog.
                    fsp.Dispose()
                    Return

            End Select


            ' ShowDialog blocks until the dialog closes, and Dispose is needed afterwards because
            ' a form shown modally is hidden, not disposed, when it closes.
            fsp.ShowDialog()
            fsp.Dispose()

        Catch exExit As Exception
            subErrMsgShow(exExit.Message, _
                           System.Reflection.MethodBase.GetCurrentMethod().DeclaringType.ToString, _
                           System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Try

    End Sub

    ''' <summary>
    ''' Clears one part picture, chosen by the button's upper-cased name, disposing the image before
    ''' setting it to Nothing.
    ''' </summary>
    Private Sub btnSyoukyo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        btnGousyaFuda.Click, btnHoukoumaku.Click, btnSyubetuFuda.Click, btnUnban1.Click, btnUnban2.Click, btnUnban3.Click, _
                btnHeadMark.Click, btnIkisakiMaku.Click, btnKumeiFuda.Click, _
                btnMakerPlate.Click, btnNoplateFbase.Click, btnNoplateSbase.Click, btnSyahyo.Click

        Dim l_btn As Button
        Try
            l_btn = CType(sender, Button)

            ' The two number-plate images are not cleared here but by their own clear handlers,
            ' and picBaseFile is never touched, so preview and save stay as they are.
            Select Case UCase(l_btn.Name)
                Case "BTNHOUKOUMAKU"
                    ' An empty box is skipped, so pressing a clear button twice does nothing the
                    ' second time.
                    If picHoukouMaku.Image Is Nothing = False Then
                        picHoukouMaku.Image.Dispose()
                        picHoukouMaku.Image = Nothing
                    End If
                Case "BTNSYUBETUFUDA"
                    If picSyubetuFuda.Image Is Nothing = False Then
                        picSyubetuFuda.Image.Dispose()
                        picSyubetuFuda.Image = Nothing

                    End If
                Case "BTNGOUSYAFUDA"
                    If picGousyaFuda.Image Is Nothing = False Then
                        picGousyaFuda.Image.Dispose()
                        picGousyaFuda.Image = Nothing
                    End If
                Case "BTNHEADMARK"
                    If picHeadMark.Image Is Nothing = False Then
                        picHeadMark.Image.Dispose()
                        picHeadMark.Image = Nothing
                    End If
                Case "BTNMAKERPLATE"
                    If picMakerPlate.Image Is Nothing = False Then
                        picMakerPlate.Image.Dispose()
                        picMakerPlate.Image = Nothing
                    End If
                Case "BTNKUMEIFUDA"
                    If picKumeiFuda.Image Is Nothing = False Then
                        picKumeiFuda.Image.Dispose()
                        picKumeiFuda.Image = Nothing
                    End If
                Case "BTNSYAHYO"
                    If picSyahyo.Image Is Nothing = False Then
                        picSyahyo.Image.Dispose()
                        picSyahyo.Image = Nothing
                    End If
                Case "BTNIKISAKIMAKU"
                    If picIkisakiMaku.Image Is Nothing = False Then
                        picIkisakiMaku.Image.Dispose()
                        picIkisakiMaku.Image = Nothing
                    End If
                Case "BTNUNBAN1"
                    If picUnban1.Image Is Nothing = False Then
                        picUnban1.Image.Dispose()
                        picUnban1.Image = Nothing
                    End If
                Case "BTNUNBAN2"
                    If picUnban2.Image Is Nothing = False Then
                        picUnban2.Image.Dispose()
                        picUnban2.Image = Nothing
                    End If
                Case "BTNUNBAN3"
                    If picUnban3.Image Is Nothing = False Then
                        picUnban3.Image.Dispose()
                        picUnban3.Image = Nothing
                    End If
                Case "BTNNOPLATEFBASE"
                    If picNoplateFbase.Image Is Nothing = False Then
                        picNoplateFbase.Image.Dispose()
                        picNoplateFbase.Image = Nothing
                    End If
                Case "BTNNOPLATESBASE"
                    If picNoplateSbase.Image Is Nothing = False Then
                        picNoplateSbase.Image.Dispose()
                        picNoplateSbase.Image = Nothing
                    End If

            End Select

        Catch exExit As Exception
            subErrMsgShow(exExit.Message, _
                           System.Reflection.MethodBase.GetCurrentMethod().DeclaringType.ToString, _
                           System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Try

    End Sub

End Class
