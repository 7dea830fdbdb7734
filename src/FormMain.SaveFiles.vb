' Saves the preview image to a PNG or BMP file the user picks, and stores four window and app
' settings as an XML array under the startup folder. subSaveFile saves a clone of picPreview's
' image, so the displayed image is not the one disposed afterwards. subSaveSetting fills slots 0
' to 3 of mAppsets, creating missing entries, and then serializes the whole array. Both methods
' report errors through subErrMsgShow with the type and method name instead of throwing.
Option Strict On
Option Explicit On
Imports System.IO
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Xml.Serialization

Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    Private Sub subSaveFile()
        ' A placeholder bitmap, so the Finally block always has an object to dispose, even when
        ' the dialog is cancelled.
        Dim curBmpPreview As Bitmap = New Bitmap(128, 128)
        Try
            Dim newSaveFileDialog As New SaveFileDialog
            newSaveFileDialog.Filter = "PNGファイル(*.png)|*.png" & _
                                       "|BMPファイル(*.bmp)|*.bmp"
            newSaveFileDialog.DefaultExt = "png"

            If System.IO.Directory.Exists(mstrSaveDir) = True Then
                newSaveFileDialog.InitialDirectory = mstrSaveDir
            Else
                newSaveFileDialog.InitialDirectory = _
                        System.Environment.GetFolderPath( _
                            System.Environment.SpecialFolder.Personal)
            End If

            If newSaveFileDialog.ShowDialog() <> DialogResult.OK Then Return

            ' Disposes the placeholder before the reference is replaced, otherwise it would never
            ' be released.
            curBmpPreview.Dispose()
            curBmpPreview = CType(picPreview.Image.Clone, Bitmap)

            ' Only a case-insensitive ".bmp" ending selects BMP, so "a.BMP" is written as BMP and
            ' "a.jpg" is written as PNG.
            If newSaveFileDialog.FileName.EndsWith(".bmp", StringComparison.CurrentCultureIgnoreCase) Then
                curBmpPreview.Save(newSaveFileDialog.FileName, ImageFormat.Bmp)
            Else
                curBmpPreview.Save(newSaveFileDialog.FileName, ImageFormat.Png)
            End If

        Catch ex As Exception
            subErrMsgShow(ex.Message, _
                           System.Reflection.MethodBase.GetCurrentMethod.DeclaringType.ToString, _
                           System.Reflection.MethodBase.GetCurrentMethod.Name)
        Finally
            If Not (curBmpPreview Is Nothing) Then
                curBmpPreview.Dispose()
                curBmpPreview = Nothing
            End If
        End Try
    End Sub

    Private Sub subSaveSetting()

        Try
            Dim curFS As FileStream

        'SaveDir
            If mAppsets(0) Is Nothing Then mAppsets(0) = New AppSetting
            mAppsets(0).IniKey = "SaveDir"
            mAppsets(0).IniData = mstrSaveDir

        'Top
            If mAppsets(1) Is Nothing Then mAppsets(1) = New AppSetting
            mAppsets(1).IniKey = "Top"
            mAppsets(1).IniData = Me.Top.ToString

        'Left
            If mAppsets(2) Is Nothing Then mAppsets(2) = New AppSetting
            mAppsets(2).IniKey = "Left"
            mAppsets(2).IniData = Me.Left.ToString

        'FileNGMsg
            If mAppsets(3) Is Nothing Then mAppsets(3) = New AppSetting
            mAppsets(3).IniKey = "Filengmsg"
            ' The checkbox state is stored as the string "1" or "0".
            If chkFileNGMsg.Checked = True Then
                mAppsets(3).IniData = "1"
            Else
                mAppsets(3).IniData = "0"
            End If


            Dim serializer As New XmlSerializer(GetType(AppSetting()))
            ' FileMode.Create overwrites any existing file, and a missing XMLDB folder raises an
            ' exception.
            curFS = New FileStream(Application.StartupPath & "\XMLDB\AppSetting.xml", FileMode.Create)
            serializer.Serialize(curFS, mAppsets)
            curFS.Close()

        Catch ex As Exception
            subErrMsgShow(ex.Message, _
                           System.Reflection.MethodBase.GetCurrentMethod.DeclaringType.ToString, _
                           System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Try
    End Sub

End Class

''' <summary>
''' These attributes set the XML element names, so changing them changes the layout of the saved
''' file.
''' </summary>
<System.Xml.Serialization.XmlRoot("設定")> _
Public Class AppSetting
    <System.Xml.Serialization.XmlElement("キー")> _
    Public IniKey As String
    <System.Xml.Serialization.XmlElement("データ")> _
     Public IniData As String
End Class
