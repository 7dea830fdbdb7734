' Builds a layered preview image on FormMain from a base picture and a set of optional overlay
' pictures, and manages the two number-plate pictures that are assembled one glyph at a time. Each
' overlay has a label whose ForeColor doubles as its on/off flag: cOKColor lets lblCopy_Click
' paste into it and lets subImageCrt draw it, while subHensyuInit sets every label back to
' cNGColor. fncNoImageAdd appends a glyph to a plate and keeps a single-step backup in mbtmNoFBack
' or mbtmNoSBack, with the X cursor in mintNoFBackX or mintNoSBackX. The undo handlers consume
' that backup and the clear handlers discard it. subImageCrt reads all picture boxes and position
' controls and replaces picPreview.Image with a fresh composite each time.
Partial Public Class FormMain
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Shared click handler for the thirteen overlay labels listed after Handles; it pastes the
	''' clipboard image into the picture box paired with the clicked label. lblNoplateF and
	''' lblNoplateS are not in this list and are not handled here.
	''' </summary>
	Private Sub lblCopy_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
	lblHoukoumaku.Click, lblSyubetuFuda.Click, lblGousyaFuda.Click, lblHeadMark.Click, lblIkisakiMaku.Click, lblSyahyo.Click, lblKumeiFuda.Click, lblMakerPlate.Click, lblUnban1.Click, lblUnban2.Click, lblUnban3.Click, lblNoplateFbase.Click, lblNoplateSbase.Click
		Try
			Dim lblCopy As Label = DirectCast(sender, Label)
			' A label that is not in the cOKColor state ignores clicks, for example after
			' subHensyuInit set it to cNGColor, so nothing is pasted into a disabled layer.
			If lblCopy.ForeColor <> cOKColor Then
				Return
			End If
			' The name is uppercased before matching, so each Case string must be written in upper
			' case. A label in the Handles list without a matching Case does nothing.
			Select Case UCase(lblCopy.Name)
				Case "LBLHOUKOUMAKU"
					' Clipboard.GetImage returns Nothing when the clipboard holds no image, so
					' .Clone throws NullReferenceException. The first Catch swallows that silently
					' and leaves the picture unchanged. Cloning gives the picture box its own
					' copy, separate from the clipboard object.
					Me.picHoukouMaku.Image = CType(Clipboard.GetImage().Clone , Image)
				Case "LBLSYUBETUFUDA"
					Me.picSyubetuFuda.Image = CType(Clipboard.GetImage().Clone , Image)
				Case "LBLGOUSYAFUDA"
					Me.picGousyaFuda.Image = CType(Clipboard.GetImage().Clone , Image)
				Case "LBLHEADMARK"
					Me.picHeadMark.Image = CType(Clipboard.GetImage().Clone , Image)
				Case "LBLMAKERPLATE"
					Me.picMakerPlate.Image = CType(Clipboard.GetImage().Clone , Image)
				Case "LBLKUMEIFUDA"
					Me.picKumeiFuda.Image = CType(Clipboard.GetImage().Clone , Image)
				Case "LBLSYAHYO"
					Me.picSyahyo.Image = CType(Clipboard.GetImage().Clone , Image)
				Case "LBLIKISAKIMAKU"
					Me.picIkisakiMaku.Image = CType(Clipboard.GetImage().Clone , Image)
				Case "LBLUNBAN1"
					Me.picUnban1.Image = CType(Clipboard.GetImage().Clone , Image)
				Case "LBLUNBAN2"
					Me.picUnban2.Image = CType(Clipboard.GetImage().Clone , Image)
				Case "LBLUNBAN3"
					Me.picUnban3.Image = CType(Clipboard.GetImage().Clone , Image)
				Case "LBLNOPLATEFBASE"
					Me.picNoplateFbase.Image = CType(Clipboard.GetImage().Clone , Image)
				Case "LBLNOPLATESBASE"
					Me.picNoplateSbase.Image = CType(Clipboard.GetImage().Clone , Image)
			End Select
		Catch ex As NullReferenceException
		Catch ex As Exception
			' Any other failure is reported through subErrMsgShow with the declaring type and
			' method name, the same pattern the methods below use.
			subErrMsgShow(ex.Message, System.Reflection.MethodBase.GetCurrentMethod.DeclaringType.ToString, System.Reflection.MethodBase.GetCurrentMethod.Name)
		End Try
	End Sub


	''' <summary>
	''' Clears the F plate entirely: the image is disposed, the glyph cursor numNoStringFX/FY
	''' returns to 0, and the undo backup is dropped, so btnNoplateFundo has nothing to restore
	''' after a clear.
	''' </summary>
	Private Sub btnNoplateFClr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNoplateFClr.Click
		Try
			If Not (Me.picNoplateF.Image Is Nothing) Then
				' Disposing before dropping the reference frees the GDI+ bitmap now instead of
				' waiting for finalization.
				Me.picNoplateF.Image.Dispose()
				Me.picNoplateF.Image = Nothing
			End If
			numNoStringFX.Value=0
			numNoStringFY.Value=0
			If Not (mbtmNoFBack Is Nothing) Then
				mbtmNoFBack.Dispose()
				mbtmNoFBack = Nothing
			End If
		Catch ex As Exception
			subErrMsgShow(ex.Message, System.Reflection.MethodBase.GetCurrentMethod.DeclaringType.ToString, System.Reflection.MethodBase.GetCurrentMethod.Name)
		End Try
	End Sub

	''' <summary>
	''' Same as the F-plate clear, applied to picNoplateS, numNoStringSX/SY and mbtmNoSBack.
	''' </summary>
	Private Sub btnNoplateSClr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNoplateSClr.Click
		Try
			If Not (Me.picNoplateS.Image Is Nothing) Then
				Me.picNoplateS.Image.Dispose()
				Me.picNoplateS.Image = Nothing
			End If
			numNoStringSX.Value=0
			numNoStringSY.Value=0
			If Not (mbtmNoSBack Is Nothing) Then
				mbtmNoSBack.Dispose()
				mbtmNoSBack = Nothing
			End If
		Catch ex As Exception
			subErrMsgShow(ex.Message, System.Reflection.MethodBase.GetCurrentMethod.DeclaringType.ToString, System.Reflection.MethodBase.GetCurrentMethod.Name)
		End Try
	End Sub


	''' <summary>
	''' One-step undo for the F plate. When fncNoImageAdd left a backup, the current image is
	''' replaced by a copy of it, the backup is disposed and cleared, and numNoStringFX goes back to
	''' the X saved with it. A second click finds mbtmNoFBack Nothing and does nothing, so only the
	''' last glyph can be undone.
	''' </summary>
	Private Sub btnNoplateFundo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNoplateFundo.Click
		Try
			If Not (mbtmNoFBack Is Nothing) Then
				If Not (Me.picNoplateF.Image Is Nothing) Then Me.picNoplateF.Image.Dispose()
				' A clone is assigned rather than the backup itself because the backup is disposed
				' on the next line.
				Me.picNoplateF.Image =CType(mbtmNoFBack.Clone , Image)
				mbtmNoFBack.Dispose()
				mbtmNoFBack = Nothing
				' Only the X cursor is restored; numNoStringFY keeps its current value.
				numNoStringFX.Value = mintNoFBackX
			End If
		Catch ex As Exception
			subErrMsgShow(ex.Message, System.Reflection.MethodBase.GetCurrentMethod.DeclaringType.ToString, System.Reflection.MethodBase.GetCurrentMethod.Name)
		End Try
	End Sub

	''' <summary>
	''' Mirror of btnNoplateFundo for picNoplateS, mbtmNoSBack and mintNoSBackX.
	''' </summary>
	Private Sub btnNoplateSundo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNoplateSundo.Click
		Try
			If Not (mbtmNoSBack Is Nothing) Then
				If Not (Me.picNoplateS.Image Is Nothing) Then Me.picNoplateS.Image.Dispose()
				Me.picNoplateS.Image =CType(mbtmNoSBack.Clone , Image)
				mbtmNoSBack.Dispose()
				mbtmNoSBack = Nothing
				numNoStringSX.Value = mintNoSBackX
			End If
		Catch ex As Exception
			subErrMsgShow(ex.Message, System.Reflection.MethodBase.GetCurrentMethod.DeclaringType.ToString, System.Reflection.MethodBase.GetCurrentMethod.Name)
		End Try
	End Sub

	''' <summary>
	''' Appends one glyph image, loaded from inFileName, to the plate shown in inPic and returns the
	''' X position for the next glyph. The new plate is an inWidth by inHeight bitmap filled black.
	''' The previous plate is drawn at 0,0 and is cropped if it is larger, then the glyph is drawn
	''' at (inStringX, inStringY). Returns 0 after reporting an error.
	''' </summary>
	Private Function fncNoImageAdd(ByVal inPic As PictureBox, ByVal inFileName As String, ByVal inWidth As Integer, ByVal inHeight As Integer, ByVal inStringX As Integer, ByVal inStringY As Integer) As Integer
		Dim tmpGlyph As Bitmap = Nothing
		Dim tmpPlate As Bitmap = Nothing
		Dim tmpGraphics As Graphics = Nothing
		Dim tmpRect As New Rectangle

		Try
			' The plate is chosen by control name: picNoplateS uses the S backup fields, and any
			' other picture box uses the F fields. The old backup is disposed first, so only one
			' undo level ever exists.
			If (inPic.Name = "picNoplateS") Then
				If Not (mbtmNoSBack Is Nothing) Then
					mbtmNoSBack.Dispose()
					mbtmNoSBack = Nothing
				End If
				If Not (inPic.Image Is Nothing) Then
					' The backup is taken before the glyph file is opened, so if loading fails the
					' backup already equals the unchanged image. When the plate is empty the
					' backup stays Nothing, so undo after the first glyph does nothing.
					mbtmNoSBack = CType(inPic.Image.Clone, Bitmap)
				End If
				' The cursor saved here is the control's value at call time, not inStringX; the
				' undo handler puts this value back.
				mintNoSBackX = CType(numNoStringSX.Value, Integer)
			Else
				If Not (mbtmNoFBack Is Nothing) Then
					mbtmNoFBack.Dispose()
					mbtmNoFBack = Nothing
				End If
				If Not (inPic.Image Is Nothing) Then
					mbtmNoFBack = CType(inPic.Image.Clone, Bitmap)
				End If
				mintNoFBackX = CType(numNoStringFX.Value, Integer)
			End If

			tmpRect.X = 0
			tmpRect.Y = 0
			tmpRect.Width = inWidth
			tmpRect.Height = inHeight

			tmpPlate = New Bitmap(tmpRect.Width, tmpRect.Height)
			' A Bitmap built from a file path keeps that file open until it is disposed; the
			' Finally block releases it.
			tmpGlyph = New Bitmap(inFileName)

			tmpGraphics = Graphics.FromImage(tmpPlate)

			' This black fill is the background that subImageCrt later keys out as transparent.
			tmpGraphics.FillRectangle(Brushes.Black, tmpRect)
			If Not (inPic.Image Is Nothing) Then
				' The previous plate is drawn before it is disposed below, which is how earlier
				' glyphs carry over into the new image.
				tmpGraphics.DrawImage(inPic.Image, 0, 0)
			End If
			tmpGraphics.DrawImage(tmpGlyph, inStringX, inStringY)

			If Not (inPic.Image Is Nothing) Then
				inPic.Image.Dispose()
				inPic.Image = Nothing
			End If

			' The clone must be stored before Finally disposes tmpPlate, which still backs this
			' drawing.
			inPic.Image = tmpPlate.Clone

			' The next cursor is inStringX plus the glyph width, capped at numNoStringSX.Maximum
			' for both plates. Example: inStringX 40 with a 12-pixel-wide glyph returns 52; if
			' Maximum is 50, it returns 50.
			If (inStringX + tmpGlyph.Width > numNoStringSX.Maximum) Then
				Return CType(numNoStringSX.Maximum, Integer)
			Else
				Return inStringX + tmpGlyph.Width
			End If
		Catch ex As Exception
			subErrMsgShow(ex.Message, System.Reflection.MethodBase.GetCurrentMethod.DeclaringType.ToString, System.Reflection.MethodBase.GetCurrentMethod.Name)
			Return 0
		Finally
			' Cleanup runs on success and on failure alike. The Graphics is released before
			' tmpPlate, the bitmap it draws on.
			If Not (tmpGraphics Is Nothing) Then
				tmpGraphics.Dispose()
				tmpGraphics = Nothing
			End If
			If Not (tmpPlate Is Nothing) Then
				tmpPlate.Dispose()
				tmpPlate = Nothing
			End If

			If Not (tmpGlyph Is Nothing) Then
				tmpGlyph.Dispose()
				tmpGlyph = Nothing
			End If
		End Try
	End Function


	''' <summary>
	''' Rebuilds the preview from scratch on every call by stacking the base and each enabled
	''' overlay on a new canvas. It does nothing when picBaseFile has no image.
	''' </summary>
	Private Sub subImageCrt()
		Dim tmpGraphics As Graphics = Nothing
		Dim objIA As Imaging.ImageAttributes = Nothing
		Dim intZahyoRatio As Integer
		Dim tmpRect As New Rectangle

		Dim tmpCanvas As Bitmap

		Try
			If (Me.picBaseFile.Image Is Nothing) Then
				Exit Sub
			End If

			objIA = New Imaging.ImageAttributes
			' The key range black to black makes only pure black (0,0,0) transparent, and it
			' affects only the draws that pass objIA.
			objIA.SetColorKey(Color.Black, Color.Black)

			' The canvas side is 128 times this ratio: the 256 option gives 256 pixels, 512 gives
			' 512, and anything else gives 128.
			Select Case True
				Case radSize256.Checked = True
					intZahyoRatio = 2
				Case radSize512.Checked = True
					intZahyoRatio = 4
				Case Else
					intZahyoRatio = 1
			End Select

			tmpCanvas = New Bitmap(128 * intZahyoRatio, 128 * intZahyoRatio)
			tmpGraphics = Graphics.FromImage(tmpCanvas)


			' Both branches stretch the base image over the whole canvas, whatever its original
			' size; for example, a 128x128 base on the 512 setting is drawn four times larger.
			If (Me.picBaseFile.Image.Size.Width = 128 AndAlso Me.picBaseFile.Image.Size.Height = 128) Then
				tmpRect.X = 0
				tmpRect.Y = 0
				tmpRect.Width = 128 * intZahyoRatio
				tmpRect.Height = 128 * intZahyoRatio

				tmpGraphics.DrawImage(Me.picBaseFile.Image, tmpRect)
			Else
				tmpRect.X = 0
				tmpRect.Y = 0
				tmpRect.Width = 128 * intZahyoRatio
				tmpRect.Height = 128 * intZahyoRatio
				tmpGraphics.DrawImage(Me.picBaseFile.Image, tmpRect)
			End If

			' Each overlay is drawn only when its label is in the cOKColor state and its picture
			' holds an image. The rectangle comes from its X, Y, W and H controls, and the image
			' is stretched to W by H. These values are used as canvas pixels and are not
			' multiplied by intZahyoRatio.
			If (lblSyahyo.ForeColor = cOKColor AndAlso Not Me.picSyahyo.Image Is Nothing) Then
				tmpRect.X = CType(Me.numSyahyoX.Value, Integer)
				tmpRect.Y = CType(Me.numSyahyoY.Value, Integer)
				tmpRect.Width = CType(Me.numSyahyoW.Value, Integer)
				tmpRect.Height = CType(Me.numSyahyoH.Value, Integer)

				tmpGraphics.DrawImage(Me.picSyahyo.Image, tmpRect)
			End If

			' Drawing order sets the stacking: later layers cover earlier ones. The plate bases
			' therefore sit under every overlay drawn after them, and the two number plates drawn
			' last end up on top.
			If (lblNoplateFbase.ForeColor = cOKColor AndAlso Not Me.picNoplateFbase.Image Is Nothing) Then
				tmpRect.X = CType(Me.numNoplateFbaseX.Value, Integer)
				tmpRect.Y = CType(Me.numNoplateFbaseY.Value, Integer)
				tmpRect.Width = CType(Me.numNoplateFbaseW.Value, Integer)
				tmpRect.Height = CType(Me.numNoplateFbaseH.Value, Integer)
				tmpGraphics.DrawImage(Me.picNoplateFbase.Image, tmpRect)
			End If


			If (lblNoplateSbase.ForeColor = cOKColor AndAlso Not Me.picNoplateSbase.Image Is Nothing) Then
				tmpRect.X = CType(Me.numNoplateSbaseX.Value, Integer)
				tmpRect.Y = CType(Me.numNoplateSbaseY.Value, Integer)
				tmpRect.Width = CType(Me.numNoplateSbaseW.Value, Integer)
				tmpRect.Height = CType(Me.numNoplateSbaseH.Value, Integer)
				tmpGraphics.DrawImage(Me.picNoplateSbase.Image, tmpRect)
			End If

			If (lblHoukoumaku.ForeColor = cOKColor AndAlso Not Me.picHoukouMaku.Image Is Nothing) Then
				tmpRect.X = CType(Me.numHoukouMakuX.Value, Integer)
				tmpRect.Y = CType(Me.numHoukouMakuY.Value, Integer)
				tmpRect.Width = CType(Me.numHoukouMakuW.Value, Integer)
				tmpRect.Height = CType(Me.numHoukouMakuH.Value, Integer)

				tmpGraphics.DrawImage(Me.picHoukouMaku.Image, tmpRect)
			End If

			If (lblSyubetuFuda.ForeColor = cOKColor AndAlso Not Me.picSyubetuFuda.Image Is Nothing) Then
				tmpRect.X = CType(Me.numSyubetuFudaX.Value, Integer)
				tmpRect.Y = CType(Me.numSyubetuFudaY.Value, Integer)
				tmpRect.Width = CType(Me.numSyubetuFudaW.Value, Integer)
				tmpRect.Height = CType(Me.numSyubetuFudaH.Value, Integer)
				tmpGraphics.DrawImage(Me.picSyubetuFuda.Image, tmpRect)
			End If

			If (lblGousyaFuda.ForeColor = cOKColor AndAlso Not Me.picGousyaFuda.Image Is Nothing) Then
				tmpRect.X = CType(Me.numGousyaFudaX.Value, Integer)
				tmpRect.Y = CType(Me.numGousyaFudaY.Value, Integer)
				tmpRect.Width = CType(Me.numGousyaFudaW.Value, Integer)
				tmpRect.Height = CType(Me.numGousyaFudaH.Value, Integer)
				tmpGraphics.DrawImage(Me.picGousyaFuda.Image, tmpRect)
			End If

			If (lblHeadMark.ForeColor = cOKColor AndAlso Not Me.picHeadMark.Image Is Nothing) Then
				tmpRect.X = CType(Me.numHeadMarkX.Value, Integer)
				tmpRect.Y = CType(Me.numHeadMarkY.Value, Integer)
				tmpRect.Width = CType(Me.numHeadMarkW.Value, Integer)
				tmpRect.Height = CType(Me.numHeadMarkH.Value, Integer)

				tmpGraphics.DrawImage(Me.picHeadMark.Image, tmpRect)
			End If

			If (lblMakerPlate.ForeColor = cOKColor AndAlso Not Me.picMakerPlate.Image Is Nothing) Then
				tmpRect.X = CType(Me.numMakerPlateX.Value, Integer)
				tmpRect.Y = CType(Me.numMakerPlateY.Value, Integer)
				tmpRect.Width = CType(Me.numMakerPlateW.Value, Integer)
				tmpRect.Height = CType(Me.numMakerPlateH.Value, Integer)
				tmpGraphics.DrawImage(Me.picMakerPlate.Image, tmpRect)
			End If

			If (lblKumeiFuda.ForeColor = cOKColor AndAlso Not Me.picKumeiFuda.Image Is Nothing) Then
				tmpRect.X = CType(Me.numKumeiFudaX.Value, Integer)
				tmpRect.Y = CType(Me.numKumeiFudaY.Value, Integer)
				tmpRect.Width = CType(Me.numKumeiFudaW.Value, Integer)
				tmpRect.Height = CType(Me.numKumeiFudaH.Value, Integer)
				tmpGraphics.DrawImage(Me.picKumeiFuda.Image, tmpRect)
			End If

			If (lblIkisakiMaku.ForeColor = cOKColor AndAlso Not Me.picIkisakiMaku.Image Is Nothing) Then
				tmpRect.X = CType(Me.numIkisakiMakuX.Value, Integer)
				tmpRect.Y = CType(Me.numIkisakiMakuY.Value, Integer)
				tmpRect.Width = CType(Me.numIkisakiMakuW.Value, Integer)
				tmpRect.Height = CType(Me.numIkisakiMakuH.Value, Integer)

				tmpGraphics.DrawImage(Me.picIkisakiMaku.Image, tmpRect)
			End If

			If (lblUnban1.ForeColor = cOKColor AndAlso Not Me.picUnban1.Image Is Nothing) Then
				tmpRect.X = CType(Me.numUnban1X.Value, Integer)
				tmpRect.Y = CType(Me.numUnban1Y.Value, Integer)
				tmpRect.Width = CType(Me.numUnban1W.Value, Integer)
				tmpRect.Height = CType(Me.numUnban1H.Value, Integer)

				tmpGraphics.DrawImage(Me.picUnban1.Image, tmpRect)
			End If
			If (lblUnban2.ForeColor = cOKColor AndAlso Not Me.picUnban2.Image Is Nothing) Then
				tmpRect.X = CType(Me.numUnban2X.Value, Integer)
				tmpRect.Y = CType(Me.numUnban2Y.Value, Integer)
				tmpRect.Width = CType(Me.numUnban2W.Value, Integer)
				tmpRect.Height = CType(Me.numUnban2H.Value, Integer)

				tmpGraphics.DrawImage(Me.picUnban2.Image, tmpRect)
			End If
			If (lblUnban3.ForeColor = cOKColor AndAlso Not Me.picUnban3.Image Is Nothing) Then
				tmpRect.X = CType(Me.numUnban3X.Value, Integer)
				tmpRect.Y = CType(Me.numUnban3Y.Value, Integer)
				tmpRect.Width = CType(Me.numUnban3W.Value, Integer)
				tmpRect.Height = CType(Me.numUnban3H.Value, Integer)

				tmpGraphics.DrawImage(Me.picUnban3.Image, tmpRect)
			End If


			' The plate is read at its own full size through the source rectangle 0,0,Width,Height
			' and then scaled into the W by H target rectangle.
			If (lblNoplateF.ForeColor = cOKColor AndAlso Not Me.picNoplateF.Image Is Nothing) Then
				tmpRect.X = CType(Me.numNoplateFX.Value, Integer)
				tmpRect.Y = CType(Me.numNoplateFY.Value, Integer)
				tmpRect.Width = CType(Me.numNoplateFW.Value, Integer)
				tmpRect.Height = CType(Me.numNoplateFH.Value, Integer)

				' Number plates go through objIA, which makes pure black transparent. Black is
				' the fill fncNoImageAdd puts behind the glyphs, so the plate base drawn earlier
				' shows through. Glyph pixels that are exactly black vanish too.
				tmpGraphics.DrawImage(Me.picNoplateF.Image, tmpRect, 0, 0, Me.picNoplateF.Image.Width, Me.picNoplateF.Image.Height, GraphicsUnit.Pixel, objIA)
			End If


			If (lblNoplateS.ForeColor = cOKColor AndAlso Not Me.picNoplateS.Image Is Nothing) Then
				tmpRect.X = CType(Me.numNoplateSX.Value, Integer)
				tmpRect.Y = CType(Me.numNoplateSY.Value, Integer)
				tmpRect.Width = CType(Me.numNoplateSW.Value, Integer)
				tmpRect.Height = CType(Me.numNoplateSH.Value, Integer)

				' Uses the same keyed draw as the F plate, so its black background also becomes
				' transparent over the S plate base.
				tmpGraphics.DrawImage(Me.picNoplateS.Image, tmpRect, 0, 0, Me.picNoplateS.Image.Width, Me.picNoplateS.Image.Height, GraphicsUnit.Pixel, objIA)
			End If

			' The old preview is disposed before reassignment. The preview receives a clone so
			' that tmpCanvas can be disposed immediately afterwards.
			If Not (picPreview.Image Is Nothing) Then
				picPreview.Image.Dispose()
				picPreview.Image = Nothing
			End If
			Me.picPreview.Image = tmpCanvas.Clone
			If Not (tmpCanvas Is Nothing) Then
				tmpCanvas.Dispose()
				tmpCanvas = Nothing
			End If

		Catch ex As Exception
			subErrMsgShow(ex.Message, System.Reflection.MethodBase.GetCurrentMethod.DeclaringType.ToString, System.Reflection.MethodBase.GetCurrentMethod.Name)
		Finally
			' The Graphics and ImageAttributes are released even when a draw throws; in that case
			' the error is reported and picPreview keeps its previous image.
			If Not (tmpGraphics Is Nothing) Then
				tmpGraphics.Dispose()
				tmpGraphics = Nothing
			End If
			If Not (objIA Is Nothing) Then
				objIA.Dispose()
				objIA = Nothing
			End If
		End Try

	End Sub

	''' <summary>
	''' Disposes and clears the base, sample and preview images; overlay pictures are left to
	''' subHensyuInit.
	''' </summary>
	Private Sub subBasefileInit()
		Try
			If Not (Me.picBaseFile.Image Is Nothing) Then
				Me.picBaseFile.Image.Dispose()
				Me.picBaseFile.Image = Nothing
			End If
			If Not (Me.picSampleFile.Image Is Nothing) Then
				Me.picSampleFile.Image.Dispose()
				Me.picSampleFile.Image = Nothing
			End If
			If Not (Me.picPreview.Image Is Nothing) Then
				Me.picPreview.Image.Dispose()
				Me.picPreview.Image = Nothing
			End If
		Catch ex As Exception
			subErrMsgShow(ex.Message, System.Reflection.MethodBase.GetCurrentMethod.DeclaringType.ToString, System.Reflection.MethodBase.GetCurrentMethod.Name)
		End Try
	End Sub

	''' <summary>
	''' Puts every overlay layer into its disabled state: AllowDrop off, label ForeColor cNGColor,
	''' and the panel and buttons disabled. The color change alone makes lblCopy_Click and
	''' subImageCrt skip the layer. With inImgClr False the pictures are kept but left out of the
	''' preview until a label is set back to cOKColor; with True they are disposed as well.
	''' </summary>
	Private Sub subHensyuInit(ByVal inImgClr As Boolean)

		Try
			With Me
				lblHoukoumaku.AllowDrop =False
				' Dispose is guarded by the Nothing check, so calling this twice, or on an empty
				' layer, is harmless.
				If inImgClr = True AndAlso Not (.picHoukouMaku.Image Is Nothing) Then
					.picHoukouMaku.Image.Dispose()
					.picHoukouMaku.Image = Nothing
				End If
				lblHoukoumaku.ForeColor = cNGColor
				.pnlHoukoumaku.Enabled = False
				.btnHoukoumaku.Enabled = False

				lblSyubetuFuda.AllowDrop =False
				If inImgClr = True AndAlso Not (.picSyubetuFuda.Image Is Nothing) Then
					.picSyubetuFuda.Image.Dispose()
					.picSyubetuFuda.Image = Nothing
				End If
				lblSyubetuFuda.ForeColor = cNGColor
				.pnlSyubetuFuda.Enabled = False
				.btnSyubetuFuda.Enabled = False

				lblGousyaFuda.AllowDrop =False
				If inImgClr = True AndAlso Not (.picGousyaFuda.Image Is Nothing) Then
					.picGousyaFuda.Image.Dispose()
					.picGousyaFuda.Image = Nothing
				End If
				lblGousyaFuda.ForeColor = cNGColor
				.pnlGousyaFuda.Enabled = False
				.btnGousyaFuda.Enabled = False

				lblHeadMark.AllowDrop =False
				If inImgClr = True AndAlso Not (.picHeadMark.Image Is Nothing) Then
					.picHeadMark.Image.Dispose()
					.picHeadMark.Image = Nothing
				End If
				lblHeadMark.ForeColor = cNGColor
				.pnlHeadMark.Enabled = False
				.btnHeadMark.Enabled = False

				lblMakerPlate.AllowDrop =False
				If inImgClr = True AndAlso Not (.picMakerPlate.Image Is Nothing) Then
					.picMakerPlate.Image.Dispose()
					.picMakerPlate.Image = Nothing
				End If
				lblMakerPlate.ForeColor = cNGColor
				.pnlMakerPlate.Enabled = False
				.btnMakerPlate.Enabled = False

				lblKumeiFuda.AllowDrop =False
				If inImgClr = True AndAlso Not (.picKumeiFuda.Image Is Nothing) Then
					.picKumeiFuda.Image.Dispose()
					.picKumeiFuda.Image = Nothing
				End If
				lblKumeiFuda.ForeColor = cNGColor
				.pnlKumeiFuda.Enabled = False
				.btnKumeiFuda.Enabled = False

				lblSyahyo.AllowDrop =False
				If inImgClr = True AndAlso Not (.picSyahyo.Image Is Nothing) Then
					.picSyahyo.Image.Dispose()
					.picSyahyo.Image = Nothing
				End If
				lblSyahyo.ForeColor = cNGColor
				.pnlSyahyo.Enabled = False
				.btnSyahyo.Enabled = False

				lblIkisakiMaku.AllowDrop =False
				If inImgClr = True AndAlso Not (.picIkisakiMaku.Image Is Nothing) Then
					.picIkisakiMaku.Image.Dispose()
					.picIkisakiMaku.Image = Nothing
				End If
				lblIkisakiMaku.ForeColor = cNGColor
				.pnlIkisakiMaku.Enabled = False
				.btnIkisakiMaku.Enabled = False

				lblUnban1.AllowDrop =False
				If inImgClr = True AndAlso Not (.picUnban1.Image Is Nothing) Then
					.picUnban1.Image.Dispose()
					.picUnban1.Image = Nothing
				End If
				lblUnban1.ForeColor = cNGColor
				.pnlUnban1.Enabled = False
				.btnUnban1.Enabled = False
				' Each of the three Unban layers also disables a matching btnSubpart button.
				.btnSubpart1.Enabled = False

				lblUnban2.AllowDrop =False
				If inImgClr = True AndAlso Not (.picUnban2.Image Is Nothing) Then
					.picUnban2.Image.Dispose()
					.picUnban2.Image = Nothing
				End If
				lblUnban2.ForeColor = cNGColor
				.pnlUnban2.Enabled = False
				.btnUnban2.Enabled = False
				.btnSubpart2.Enabled = False

				lblUnban3.AllowDrop =False
				If inImgClr = True AndAlso Not (.picUnban3.Image Is Nothing) Then
					.picUnban3.Image.Dispose()
					.picUnban3.Image = Nothing
				End If
				lblUnban3.ForeColor = cNGColor
				.pnlUnban3.Enabled = False
				.btnUnban3.Enabled = False
				.btnSubpart3.Enabled = False

				lblNoplateF.AllowDrop =False
				If inImgClr = True AndAlso Not (.picNoplateF.Image Is Nothing) Then
					.picNoplateF.Image.Dispose()
					.picNoplateF.Image = Nothing
				End If
				lblNoplateF.ForeColor = cNGColor
				.pnlNoplateF.Enabled = False
				.btnNoplateFClr.Enabled = False
				.btnNoplateFundo.Enabled = False
				' The glyph cursor is zeroed so the next glyph starts at the plate's origin. The
				' undo backup mbtmNoFBack is not touched here.
				.numNoStringFX.Enabled = False
				.numNoStringFX.Value = 0
				.numNoStringFY.Value = 0
				.numNoStringFX.Enabled = False
				.numNoStringFY.Enabled = False

				lblNoplateFbase.AllowDrop =False
				If inImgClr = True AndAlso Not (.picNoplateFbase.Image Is Nothing) Then
					.picNoplateFbase.Image.Dispose()
					.picNoplateFbase.Image = Nothing
				End If
				lblNoplateFbase.ForeColor = cNGColor
				.pnlNoplateFbase.Enabled = False
				.btnNoplateFbase.Enabled = False

				lblNoplateS.AllowDrop =False
				If inImgClr = True AndAlso Not (.picNoplateS.Image Is Nothing) Then
					.picNoplateS.Image.Dispose()
					.picNoplateS.Image = Nothing
				End If
				lblNoplateS.ForeColor = cNGColor
				.pnlNoplateS.Enabled = False
				.btnNoplateSClr.Enabled = False
				.btnNoplateSundo.Enabled = False
				' Same cursor reset for the S plate's controls; mbtmNoSBack is likewise left in
				' place.
				.numNoStringSX.Value = 0
				.numNoStringSY.Value = 0
				.numNoStringSX.Enabled = False
				.numNoStringSY.Enabled = False

				lblNoplateSbase.AllowDrop =False
				If inImgClr = True AndAlso Not (.picNoplateSbase.Image Is Nothing) Then
					.picNoplateSbase.Image.Dispose()
					.picNoplateSbase.Image = Nothing
				End If
				lblNoplateSbase.ForeColor = cNGColor
				.pnlNoplateSbase.Enabled = False
				.btnNoplateSbase.Enabled = False
			End With
		Catch ex As Exception
			subErrMsgShow(ex.Message, System.Reflection.MethodBase.GetCurrentMethod.DeclaringType.ToString, System.Reflection.MethodBase.GetCurrentMethod.Name)
		End Try
	End Sub
End Class
