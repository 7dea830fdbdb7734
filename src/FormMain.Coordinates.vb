' Loads the coordinates of each window part on the selected row of madoPartsView (index
' mintSelRow) into the form's NumericUpDown controls, scaled to the preview size chosen with the
' radSize radio buttons. The single method first caps every X/Y control at the largest pixel index
' and every W/H control at the full size. It then walks the parts in a fixed order: for each part
' it copies the name column to the label, and when the coordinate column is filled it enables that
' part's label drop, panel and buttons and parses the stored X:Y:W:H string. A bad string for one
' part shows a warning and moves on to the next part. Any other failure goes to subErrMsgShow and
' ends the pass.
Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

#Region "座標のデータセット mintModeにより入力制限 "
    ''' <summary>
    ''' 座標のデータセット mintModeにより入力制限 
    ''' SizeChecked変化時も、ビュー行選択変化時も実行
    ''' </summary>
#End Region

    ''' <summary>
    ''' Works only through control state and returns nothing. It only ever enables part controls and
    ''' assigns values, so a part whose column is blank keeps whatever enabled state, colour, values
    ''' and tooltips its controls had before the call.
    ''' </summary>
    Private Sub subZahyoDataSet()
        Try

            ' Reused by every part block; each Split replaces the whole array, so fields from one
            ' part never carry into the next.
            Dim strBuf() As String
            Dim intZahyoMAX As Integer
            ' Multiplier from stored 128-base units to the preview size; it is applied to every
            ' parsed number below.
            Dim intZahyoRatio As Integer

            ' Select Case True takes the first radio button that is checked. With neither the 256
            ' nor the 512 button checked, the ratio is 1, the 128 base size.
            Select Case True
                Case radSize256.Checked
                    intZahyoRatio = 2
                Case radSize512.Checked
                    intZahyoRatio = 4
                Case Else
                    intZahyoRatio = 1
            End Select

            ' Worked numbers: radSize512 gives ratio 4, so intZahyoMAX = 512 and intPosMAX = 511;
            ' at ratio 1 they are 128 and 127. A position runs from 0 to max-1, while a width or
            ' height may span the whole area.
            intZahyoMAX = 128 * intZahyoRatio
            Dim intPosMAX As Integer = intZahyoMAX - 1

            ' The maxima are set before any Value below, because a NumericUpDown throws
            ' ArgumentOutOfRangeException when Value is above Maximum. At the larger sizes the
            ' scaled values would otherwise fail. Lowering Maximum on a switch to a smaller size
            ' also pulls a larger current Value down to the new limit.
            numHoukouMakuX.Maximum = intPosMAX
            numHoukouMakuY.Maximum = intPosMAX
            numHoukouMakuW.Maximum = intZahyoMAX
            numHoukouMakuH.Maximum = intZahyoMAX

            numSyubetuFudaX.Maximum = intPosMAX
            numSyubetuFudaY.Maximum = intPosMAX
            numSyubetuFudaW.Maximum = intZahyoMAX
            numSyubetuFudaH.Maximum = intZahyoMAX

            numGousyaFudaX.Maximum = intPosMAX
            numGousyaFudaY.Maximum = intPosMAX
            numGousyaFudaW.Maximum = intZahyoMAX
            numGousyaFudaH.Maximum = intZahyoMAX

            numHeadMarkX.Maximum = intPosMAX
            numHeadMarkY.Maximum = intPosMAX
            numHeadMarkW.Maximum = intZahyoMAX
            numHeadMarkH.Maximum = intZahyoMAX

            numMakerPlateX.Maximum = intPosMAX
            numMakerPlateY.Maximum = intPosMAX
            numMakerPlateW.Maximum = intZahyoMAX
            numMakerPlateH.Maximum = intZahyoMAX

            numKumeiFudaX.Maximum = intPosMAX
            numKumeiFudaY.Maximum = intPosMAX
            numKumeiFudaW.Maximum = intZahyoMAX
            numKumeiFudaH.Maximum = intZahyoMAX

            numSyahyoX.Maximum = intPosMAX
            numSyahyoY.Maximum = intPosMAX
            numSyahyoW.Maximum = intZahyoMAX
            numSyahyoH.Maximum = intZahyoMAX

            numIkisakiMakuX.Maximum = intPosMAX
            numIkisakiMakuY.Maximum = intPosMAX
            numIkisakiMakuW.Maximum = intZahyoMAX
            numIkisakiMakuH.Maximum = intZahyoMAX

            numUnban1X.Maximum = intPosMAX
            numUnban1Y.Maximum = intPosMAX
            numUnban1W.Maximum = intZahyoMAX
            numUnban1H.Maximum = intZahyoMAX

            numUnban2X.Maximum = intPosMAX
            numUnban2Y.Maximum = intPosMAX
            numUnban2W.Maximum = intZahyoMAX
            numUnban2H.Maximum = intZahyoMAX

            numUnban3X.Maximum = intPosMAX
            numUnban3Y.Maximum = intPosMAX
            numUnban3W.Maximum = intZahyoMAX
            numUnban3H.Maximum = intZahyoMAX

            ' The four number-plate groups (F, Fbase, S, Sbase) get the same position and size
            ' limits as every other part.
            numNoplateFX.Maximum = intPosMAX
            numNoplateFY.Maximum = intPosMAX
            numNoplateFW.Maximum = intZahyoMAX
            numNoplateFH.Maximum = intZahyoMAX
            numNoplateFbaseX.Maximum = intPosMAX
            numNoplateFbaseY.Maximum = intPosMAX
            numNoplateFbaseW.Maximum = intZahyoMAX
            numNoplateFbaseH.Maximum = intZahyoMAX
            numNoplateSX.Maximum = intPosMAX
            numNoplateSY.Maximum = intPosMAX
            numNoplateSW.Maximum = intZahyoMAX
            numNoplateSH.Maximum = intZahyoMAX
            numNoplateSbaseX.Maximum = intPosMAX
            numNoplateSbaseY.Maximum = intPosMAX
            numNoplateSbaseW.Maximum = intZahyoMAX
            numNoplateSbaseH.Maximum = intZahyoMAX

            ' The NoString offsets use intZahyoMAX as the limit on both axes, one more than the
            ' position limit. They are never read from the row; they are only reset to 0 in the
            ' NoplateF and NoplateS blocks below.
            numNoStringFX.Maximum = intZahyoMAX
            numNoStringFY.Maximum = intZahyoMAX
            numNoStringSX.Maximum = intZahyoMAX
            numNoStringSY.Maximum = intZahyoMAX

            ' The label always shows the part's NM column, even when the coordinate column is
            ' blank and nothing below is enabled for it.
            lblHoukoumaku.Text = madoPartsView(mintSelRow).Item("houkoumakuNM").ToString()
            ' A field that is empty or only trailing blanks means the part is absent on this row.
            ' Only a non-blank field enables drop, the panel and the button and marks the label
            ' with cOKColor. This happens before parsing, so the part stays enabled even if its
            ' coordinates then fail.
            If madoPartsView(mintSelRow).Item("houkoumaku").ToString.TrimEnd() <> "" Then
                ' AllowDrop is what lets this label accept dragged data for the part.
                lblHoukoumaku.AllowDrop = True
                pnlHoukoumaku.Enabled = True
                btnHoukoumaku.Enabled = True
                lblHoukoumaku.ForeColor = cOKColor
                Try
                    ' The stored string must hold at least four colon-separated integers in
                    ' X:Y:W:H order; any extra fields are ignored.
                    strBuf = madoPartsView(mintSelRow).Item("houkoumaku").ToString.Split(":"c)
                    ' Each stored number is multiplied by the ratio: "10:20:30:40" at size 256
                    ' gives X=20, Y=40, W=60, H=80. Values are assigned one at a time, and each
                    ' change raises that control's ValueChanged event. If a later field fails, the
                    ' earlier controls already hold their new values.
                    numHoukouMakuX.Value = CInt(strBuf(0)) * intZahyoRatio
                    numHoukouMakuY.Value = CInt(strBuf(1)) * intZahyoRatio
                    numHoukouMakuW.Value = CInt(strBuf(2)) * intZahyoRatio
                    numHoukouMakuH.Value = CInt(strBuf(3)) * intZahyoRatio
                    ' The tooltips show the raw stored numbers, so the unscaled value stays
                    ' visible beside the scaled one. They are reached only when all four values
                    ' were assigned without error.
                    ToolTip.SetToolTip(numHoukouMakuX, strBuf(0))
                    ToolTip.SetToolTip(numHoukouMakuY, strBuf(1))
                    ToolTip.SetToolTip(numHoukouMakuW, strBuf(2))
                    ToolTip.SetToolTip(numHoukouMakuH, strBuf(3))
                Catch ex As Exception
                    ' Reached when there are fewer than four fields (IndexOutOfRangeException), a
                    ' field is not numeric (InvalidCastException from CInt), or a scaled value
                    ' exceeds its Maximum. For example, X stored as 128 at ratio 1 exceeds 127.
                    ' Catching here keeps one bad part from stopping the parts after it.
                    MessageBox.Show("方向幕の座標データが不正です。", Me.Text, _
                                    MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End Try
            End If

            ' The same steps as the block above, for SyubetuFuda. The name column is read as
            ' "SyubetuFudaNM" and the data column as "syubetufuda".
            lblSyubetuFuda.Text = madoPartsView(mintSelRow).Item("SyubetuFudaNM").ToString()
            If madoPartsView(mintSelRow).Item("syubetufuda").ToString.TrimEnd() <> "" Then
                lblSyubetuFuda.AllowDrop = True
                pnlSyubetuFuda.Enabled = True
                btnSyubetuFuda.Enabled = True
                lblSyubetuFuda.ForeColor = cOKColor
                Try
                    strBuf = madoPartsView(mintSelRow).Item("syubetufuda").ToString.Split(":"c)
                    numSyubetuFudaX.Value = CInt(strBuf(0)) * intZahyoRatio
                    numSyubetuFudaY.Value = CInt(strBuf(1)) * intZahyoRatio
                    numSyubetuFudaW.Value = CInt(strBuf(2)) * intZahyoRatio
                    numSyubetuFudaH.Value = CInt(strBuf(3)) * intZahyoRatio
                    ToolTip.SetToolTip(numSyubetuFudaX, strBuf(0))
                    ToolTip.SetToolTip(numSyubetuFudaY, strBuf(1))
                    ToolTip.SetToolTip(numSyubetuFudaW, strBuf(2))
                    ToolTip.SetToolTip(numSyubetuFudaH, strBuf(3))
                Catch ex As Exception
                    MessageBox.Show("種別札の座標データが不正です。", Me.Text, _
                                    MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End Try
            End If

            lblGousyaFuda.Text = madoPartsView(mintSelRow).Item("GousyaFudaNM").ToString()
            If madoPartsView(mintSelRow).Item("gousyafuda").ToString.TrimEnd() <> "" Then
                lblGousyaFuda.AllowDrop = True
                pnlGousyaFuda.Enabled = True
                btnGousyaFuda.Enabled = True
                lblGousyaFuda.ForeColor = cOKColor
                Try
                    strBuf = madoPartsView(mintSelRow).Item("gousyafuda").ToString.Split(":"c)
                    numGousyaFudaX.Value = CInt(strBuf(0)) * intZahyoRatio
                    numGousyaFudaY.Value = CInt(strBuf(1)) * intZahyoRatio
                    numGousyaFudaW.Value = CInt(strBuf(2)) * intZahyoRatio
                    numGousyaFudaH.Value = CInt(strBuf(3)) * intZahyoRatio
                    ToolTip.SetToolTip(numGousyaFudaX, strBuf(0))
                    ToolTip.SetToolTip(numGousyaFudaY, strBuf(1))
                    ToolTip.SetToolTip(numGousyaFudaW, strBuf(2))
                    ToolTip.SetToolTip(numGousyaFudaH, strBuf(3))
                Catch ex As Exception
                    MessageBox.Show("号車札の座標データが不正です。", Me.Text, _
                                    MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End Try
            End If

            ' The same pattern again for HeadMark. The blocks from here to IkisakiMaku differ only
            ' in their controls, columns and warning text.
            lblHeadMark.Text = madoPartsView(mintSelRow).Item("HeadMarkNM").ToString()
            If madoPartsView(mintSelRow).Item("headmark").ToString.TrimEnd() <> "" Then
                lblHeadMark.AllowDrop = True
                pnlHeadMark.Enabled = True
                btnHeadMark.Enabled = True
                lblHeadMark.ForeColor = cOKColor
                Try
                    strBuf = madoPartsView(mintSelRow).Item("headmark").ToString.Split(":"c)
                    numHeadMarkX.Value = CInt(strBuf(0)) * intZahyoRatio
                    numHeadMarkY.Value = CInt(strBuf(1)) * intZahyoRatio
                    numHeadMarkW.Value = CInt(strBuf(2)) * intZahyoRatio
                    numHeadMarkH.Value = CInt(strBuf(3)) * intZahyoRatio
                    ToolTip.SetToolTip(numHeadMarkX, strBuf(0))
                    ToolTip.SetToolTip(numHeadMarkY, strBuf(1))
                    ToolTip.SetToolTip(numHeadMarkW, strBuf(2))
                    ToolTip.SetToolTip(numHeadMarkH, strBuf(3))
                Catch ex As Exception
                    MessageBox.Show("ﾍｯﾄﾞﾏｰｸの座標データが不正です。", Me.Text, _
                                    MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End Try
            End If

            lblMakerPlate.Text = madoPartsView(mintSelRow).Item("MakerPlateNM").ToString()
            If madoPartsView(mintSelRow).Item("makerplate").ToString.TrimEnd() <> "" Then
                lblMakerPlate.AllowDrop = True
                pnlMakerPlate.Enabled = True
                btnMakerPlate.Enabled = True
                lblMakerPlate.ForeColor = cOKColor
                Try
                    strBuf = madoPartsView(mintSelRow).Item("makerplate").ToString.Split(":"c)
                    numMakerPlateX.Value = CInt(strBuf(0)) * intZahyoRatio
                    numMakerPlateY.Value = CInt(strBuf(1)) * intZahyoRatio
                    numMakerPlateW.Value = CInt(strBuf(2)) * intZahyoRatio
                    numMakerPlateH.Value = CInt(strBuf(3)) * intZahyoRatio
                    ToolTip.SetToolTip(numMakerPlateX, strBuf(0))
                    ToolTip.SetToolTip(numMakerPlateY, strBuf(1))
                    ToolTip.SetToolTip(numMakerPlateW, strBuf(2))
                    ToolTip.SetToolTip(numMakerPlateH, strBuf(3))
                Catch ex As Exception
                    MessageBox.Show("ﾒｰｶｰﾌﾟﾚｰﾄの座標データが不正です。", Me.Text, _
                                    MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End Try
            End If

            lblKumeiFuda.Text = madoPartsView(mintSelRow).Item("KumeiFudaNM").ToString()
            If madoPartsView(mintSelRow).Item("kumeifuda").ToString.TrimEnd() <> "" Then
                lblKumeiFuda.AllowDrop = True
                pnlKumeiFuda.Enabled = True
                btnKumeiFuda.Enabled = True
                lblKumeiFuda.ForeColor = cOKColor
                Try
                    strBuf = madoPartsView(mintSelRow).Item("kumeifuda").ToString.Split(":"c)
                    numKumeiFudaX.Value = CInt(strBuf(0)) * intZahyoRatio
                    numKumeiFudaY.Value = CInt(strBuf(1)) * intZahyoRatio
                    numKumeiFudaW.Value = CInt(strBuf(2)) * intZahyoRatio
                    numKumeiFudaH.Value = CInt(strBuf(3)) * intZahyoRatio
                    ToolTip.SetToolTip(numKumeiFudaX, strBuf(0))
                    ToolTip.SetToolTip(numKumeiFudaY, strBuf(1))
                    ToolTip.SetToolTip(numKumeiFudaW, strBuf(2))
                    ToolTip.SetToolTip(numKumeiFudaH, strBuf(3))
                Catch ex As Exception
                    MessageBox.Show("区名札の座標データが不正です。", Me.Text, _
                                    MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End Try
            End If

            lblSyahyo.Text = madoPartsView(mintSelRow).Item("SyahyoNM").ToString()
            If madoPartsView(mintSelRow).Item("syahyo").ToString.TrimEnd() <> "" Then
                lblSyahyo.AllowDrop = True
                pnlSyahyo.Enabled = True
                btnSyahyo.Enabled = True
                lblSyahyo.ForeColor = cOKColor
                Try
                    strBuf = madoPartsView(mintSelRow).Item("syahyo").ToString.Split(":"c)
                    numSyahyoX.Value = CInt(strBuf(0)) * intZahyoRatio
                    numSyahyoY.Value = CInt(strBuf(1)) * intZahyoRatio
                    numSyahyoW.Value = CInt(strBuf(2)) * intZahyoRatio
                    numSyahyoH.Value = CInt(strBuf(3)) * intZahyoRatio
                    ToolTip.SetToolTip(numSyahyoX, strBuf(0))
                    ToolTip.SetToolTip(numSyahyoY, strBuf(1))
                    ToolTip.SetToolTip(numSyahyoW, strBuf(2))
                    ToolTip.SetToolTip(numSyahyoH, strBuf(3))
                Catch ex As Exception
                    MessageBox.Show("車票の座標データが不正です。", Me.Text, _
                                   MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End Try
            End If

            lblIkisakiMaku.Text = madoPartsView(mintSelRow).Item("IkisakiMakuNM").ToString()
            If madoPartsView(mintSelRow).Item("ikisakimaku").ToString.TrimEnd() <> "" Then
                lblIkisakiMaku.AllowDrop = True
                pnlIkisakiMaku.Enabled = True
                btnIkisakiMaku.Enabled = True
                lblIkisakiMaku.ForeColor = cOKColor
                Try
                    strBuf = madoPartsView(mintSelRow).Item("ikisakimaku").ToString.Split(":"c)
                    numIkisakiMakuX.Value = CInt(strBuf(0)) * intZahyoRatio
                    numIkisakiMakuY.Value = CInt(strBuf(1)) * intZahyoRatio
                    numIkisakiMakuW.Value = CInt(strBuf(2)) * intZahyoRatio
                    numIkisakiMakuH.Value = CInt(strBuf(3)) * intZahyoRatio
                    ToolTip.SetToolTip(numIkisakiMakuX, strBuf(0))
                    ToolTip.SetToolTip(numIkisakiMakuY, strBuf(1))
                    ToolTip.SetToolTip(numIkisakiMakuW, strBuf(2))
                    ToolTip.SetToolTip(numIkisakiMakuH, strBuf(3))
                Catch ex As Exception
                    MessageBox.Show("行先幕の座標データが不正です。", Me.Text, _
                                    MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End Try
            End If

            lblUnban1.Text = madoPartsView(mintSelRow).Item("Unban1NM").ToString()
            If madoPartsView(mintSelRow).Item("unban1").ToString.TrimEnd() <> "" Then
                lblUnban1.AllowDrop = True
                pnlUnban1.Enabled = True
                btnUnban1.Enabled = True
                ' The Unban blocks also enable a btnSubpart button, which no other part block
                ' touches. The Unban2 and Unban3 blocks do the same with btnSubpart2 and
                ' btnSubpart3.
                btnSubpart1.Enabled = True
                lblUnban1.ForeColor = cOKColor
                Try
                    strBuf = madoPartsView(mintSelRow).Item("unban1").ToString.Split(":"c)
                    numUnban1X.Value = CInt(strBuf(0)) * intZahyoRatio
                    numUnban1Y.Value = CInt(strBuf(1)) * intZahyoRatio
                    numUnban1W.Value = CInt(strBuf(2)) * intZahyoRatio
                    numUnban1H.Value = CInt(strBuf(3)) * intZahyoRatio
                    ToolTip.SetToolTip(numUnban1X, strBuf(0))
                    ToolTip.SetToolTip(numUnban1Y, strBuf(1))
                    ToolTip.SetToolTip(numUnban1W, strBuf(2))
                    ToolTip.SetToolTip(numUnban1H, strBuf(3))
                Catch ex As Exception
                    MessageBox.Show("運行番号１の座標データが不正です。", Me.Text, _
                                    MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End Try
            End If

            lblUnban2.Text = madoPartsView(mintSelRow).Item("Unban2NM").ToString()
            If madoPartsView(mintSelRow).Item("unban2").ToString.TrimEnd() <> "" Then
                lblUnban2.AllowDrop = True
                pnlUnban2.Enabled = True
                btnUnban2.Enabled = True
                btnSubpart2.Enabled = True
                lblUnban2.ForeColor = cOKColor
                Try
                    strBuf = madoPartsView(mintSelRow).Item("unban2").ToString.Split(":"c)
                    numUnban2X.Value = CInt(strBuf(0)) * intZahyoRatio
                    numUnban2Y.Value = CInt(strBuf(1)) * intZahyoRatio
                    numUnban2W.Value = CInt(strBuf(2)) * intZahyoRatio
                    numUnban2H.Value = CInt(strBuf(3)) * intZahyoRatio
                    ToolTip.SetToolTip(numUnban2X, strBuf(0))
                    ToolTip.SetToolTip(numUnban2Y, strBuf(1))
                    ToolTip.SetToolTip(numUnban2W, strBuf(2))
                    ToolTip.SetToolTip(numUnban2H, strBuf(3))
                Catch ex As Exception
                    MessageBox.Show("運行番号２の座標データが不正です。", Me.Text, _
                                    MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End Try
            End If

            lblUnban3.Text = madoPartsView(mintSelRow).Item("Unban3NM").ToString()
            If madoPartsView(mintSelRow).Item("unban3").ToString.TrimEnd() <> "" Then
                lblUnban3.AllowDrop = True
                pnlUnban3.Enabled = True
                btnUnban3.Enabled = True
                btnSubpart3.Enabled = True
                lblUnban3.ForeColor = cOKColor
                Try
                    strBuf = madoPartsView(mintSelRow).Item("unban3").ToString.Split(":"c)
                    numUnban3X.Value = CInt(strBuf(0)) * intZahyoRatio
                    numUnban3Y.Value = CInt(strBuf(1)) * intZahyoRatio
                    numUnban3W.Value = CInt(strBuf(2)) * intZahyoRatio
                    numUnban3H.Value = CInt(strBuf(3)) * intZahyoRatio
                    ToolTip.SetToolTip(numUnban3X, strBuf(0))
                    ToolTip.SetToolTip(numUnban3Y, strBuf(1))
                    ToolTip.SetToolTip(numUnban3W, strBuf(2))
                    ToolTip.SetToolTip(numUnban3H, strBuf(3))
                Catch ex As Exception
                    MessageBox.Show("運行番号３の座標データが不正です。", Me.Text, _
                                    MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End Try
            End If

            lblNoplateF.Text = madoPartsView(mintSelRow).Item("NoplateFNM").ToString()
            If madoPartsView(mintSelRow).Item("noplatef").ToString.TrimEnd() <> "" Then
                lblNoplateF.AllowDrop = True
                pnlNoplateF.Enabled = True
                ' NoplateF enables a separate clear button and undo button instead of a single
                ' part button.
                btnNoplateFClr.Enabled = True
                btnNoplateFundo.Enabled = True
                lblNoplateF.ForeColor = cOKColor
                ' The front NoString offsets are zeroed and enabled whenever the front plate
                ' column is filled, before its coordinates are parsed. They therefore start at 0
                ' for this row even if the parse then fails.
                numNoStringFX.Value = 0
                numNoStringFY.Value = 0
                numNoStringFX.Enabled = True
                numNoStringFY.Enabled = True
                Try
                    strBuf = madoPartsView(mintSelRow).Item("noplatef").ToString.Split(":"c)
                    numNoplateFX.Value = CInt(strBuf(0)) * intZahyoRatio
                    numNoplateFY.Value = CInt(strBuf(1)) * intZahyoRatio
                    numNoplateFW.Value = CInt(strBuf(2)) * intZahyoRatio
                    numNoplateFH.Value = CInt(strBuf(3)) * intZahyoRatio
                    ToolTip.SetToolTip(numNoplateFX, strBuf(0))
                    ToolTip.SetToolTip(numNoplateFY, strBuf(1))
                    ToolTip.SetToolTip(numNoplateFW, strBuf(2))
                    ToolTip.SetToolTip(numNoplateFH, strBuf(3))
                Catch ex As Exception
                    MessageBox.Show("ﾅﾝﾊﾞｰﾌﾟﾚｰﾄ(ﾌﾛﾝﾄ)の座標データが不正です。", _
                                    Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End Try
            End If

            ' The front base part enables one button and leaves the NoString offsets alone.
            lblNoplateFbase.Text = madoPartsView(mintSelRow).Item("NoplateFbaseNM").ToString()
            If madoPartsView(mintSelRow).Item("noplatefbase").ToString.TrimEnd() <> "" Then
                lblNoplateFbase.AllowDrop = True
                pnlNoplateFbase.Enabled = True
                btnNoplateFbase.Enabled = True
                lblNoplateFbase.ForeColor = cOKColor
                Try
                    strBuf = madoPartsView(mintSelRow).Item("noplatefbase").ToString.Split(":"c)
                    numNoplateFbaseX.Value = CInt(strBuf(0)) * intZahyoRatio
                    numNoplateFbaseY.Value = CInt(strBuf(1)) * intZahyoRatio
                    numNoplateFbaseW.Value = CInt(strBuf(2)) * intZahyoRatio
                    numNoplateFbaseH.Value = CInt(strBuf(3)) * intZahyoRatio
                    ToolTip.SetToolTip(numNoplateFbaseX, strBuf(0))
                    ToolTip.SetToolTip(numNoplateFbaseY, strBuf(1))
                    ToolTip.SetToolTip(numNoplateFbaseW, strBuf(2))
                    ToolTip.SetToolTip(numNoplateFbaseH, strBuf(3))
                Catch ex As Exception
                    MessageBox.Show("ﾅﾝﾊﾞｰﾌﾟﾚｰﾄﾍﾞｰｽ(ﾌﾛﾝﾄ)の座標データが不正です。", _
                                    Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End Try
            End If

            lblNoplateS.Text = madoPartsView(mintSelRow).Item("NoplateSNM").ToString()
            If madoPartsView(mintSelRow).Item("noplates").ToString.TrimEnd() <> "" Then
                lblNoplateS.AllowDrop = True
                pnlNoplateS.Enabled = True
                lblNoplateS.ForeColor = cOKColor
                btnNoplateSClr.Enabled = True
                btnNoplateSundo.Enabled = True
                ' The same reset for the side offsets, driven only by the noplates column.
                numNoStringSX.Value = 0
                numNoStringSY.Value = 0
                numNoStringSX.Enabled = True
                numNoStringSY.Enabled = True
                Try
                    strBuf = madoPartsView(mintSelRow).Item("noplates").ToString.Split(":"c)
                    numNoplateSX.Value = CInt(strBuf(0)) * intZahyoRatio
                    numNoplateSY.Value = CInt(strBuf(1)) * intZahyoRatio
                    numNoplateSW.Value = CInt(strBuf(2)) * intZahyoRatio
                    numNoplateSH.Value = CInt(strBuf(3)) * intZahyoRatio
                    ToolTip.SetToolTip(numNoplateSX, strBuf(0))
                    ToolTip.SetToolTip(numNoplateSY, strBuf(1))
                    ToolTip.SetToolTip(numNoplateSW, strBuf(2))
                    ToolTip.SetToolTip(numNoplateSH, strBuf(3))
                Catch ex As Exception
                    MessageBox.Show("ﾅﾝﾊﾞｰﾌﾟﾚｰﾄ(ｻｲﾄﾞ)の座標データが不正です。", Me.Text, _
                                    MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End Try
            End If

            ' The side base block mirrors the front base block: one button and no offset reset.
            lblNoplateSbase.Text = madoPartsView(mintSelRow).Item("NoplateSbaseNM").ToString()
            If madoPartsView(mintSelRow).Item("noplatesbase").ToString.TrimEnd() <> "" Then
                lblNoplateSbase.AllowDrop = True
                pnlNoplateSbase.Enabled = True
                btnNoplateSbase.Enabled = True
                lblNoplateSbase.ForeColor = cOKColor
                Try
                    strBuf = madoPartsView(mintSelRow).Item("noplatesbase").ToString.Split(":"c)
                    numNoplateSbaseX.Value = CInt(strBuf(0)) * intZahyoRatio
                    numNoplateSbaseY.Value = CInt(strBuf(1)) * intZahyoRatio
                    numNoplateSbaseW.Value = CInt(strBuf(2)) * intZahyoRatio
                    numNoplateSbaseH.Value = CInt(strBuf(3)) * intZahyoRatio
                    ToolTip.SetToolTip(numNoplateSbaseX, strBuf(0))
                    ToolTip.SetToolTip(numNoplateSbaseY, strBuf(1))
                    ToolTip.SetToolTip(numNoplateSbaseW, strBuf(2))
                    ToolTip.SetToolTip(numNoplateSbaseH, strBuf(3))
                Catch ex As Exception
                    MessageBox.Show("ﾅﾝﾊﾞｰﾌﾟﾚｰﾄﾍﾞｰｽ(ｻｲﾄﾞ)の座標データが不正です。", _
                                    Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End Try
            End If

        Catch ex As Exception
            ' Catches failures outside the per-part Try blocks, such as a row index or column name
            ' that madoPartsView rejects. The parts not yet processed are skipped, and the message
            ' is reported together with this method's declaring type and name.
            subErrMsgShow(ex.Message, System.Reflection.MethodBase.GetCurrentMethod.DeclaringType.ToString, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Try
    End Sub

End Class
