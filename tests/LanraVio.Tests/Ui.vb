Imports System.Reflection
Imports System.Threading

''' <summary>
''' Runs test bodies on one UI thread (WinForms state and the My.Forms default instances belong to
''' the thread that made them) and answers the modal dialogs that a body opens.
''' </summary>
Friend Module Ui
    Private ReadOnly mWork As New Concurrent.BlockingCollection(Of Action)
    Private mThread As Thread
    Private ReadOnly mClaimed As New HashSet(Of Form)
    Private ReadOnly mSuspects As New HashSet(Of Form)
    Private ReadOnly mPending As New Queue(Of Action(Of Form))
    Private ReadOnly mTimers As New List(Of Windows.Forms.Timer)
    Private mUnexpected As New List(Of String)
    Private mHandlerFailure As Exception

    ''' <summary>Texts of the modal dialogs answered in the current Run, in order.</summary>
    Friend Messages As New List(Of String)

    ''' <summary>
    ''' Runs the body on the UI thread and waits for it. Fails when it or a dialog handler throws,
    ''' when an expected dialog never opened, or when a dialog opened that nothing expected (that one
    ''' is closed with Cancel after a while).
    ''' </summary>
    Friend Sub Run(body As Action)
        If mThread Is Nothing Then
            mThread = New Thread(Sub()
                                     For Each work In mWork.GetConsumingEnumerable()
                                         work()
                                     Next
                                 End Sub)
            mThread.IsBackground = True
            mThread.SetApartmentState(ApartmentState.STA)
            mThread.Start()
        End If
        Dim failure As Exception = Nothing
        Using done As New ManualResetEventSlim
            mWork.Add(Sub()
                          Messages = New List(Of String)
                          mUnexpected = New List(Of String)
                          mHandlerFailure = Nothing
                          mPending.Clear()
                          NewTimer(1000, AddressOf CloseUnexpected)
                          Try
                              body()
                          Catch ex As Exception
                              failure = ex
                          Finally
                              ' libgdiplus is not safe against finalizers freeing fonts and images
                              ' beside the UI thread: they are run here, while the UI thread waits.
                              GC.Collect()
                              GC.WaitForPendingFinalizers()
                              For Each t In mTimers
                                  t.Dispose()
                              Next
                              mTimers.Clear()
                              done.Set()
                          End Try
                      End Sub)
            If Not done.Wait(TimeSpan.FromMinutes(2)) Then Throw New TimeoutException("UI body did not finish")
        End Using
        If mHandlerFailure IsNot Nothing Then failure = mHandlerFailure
        If failure IsNot Nothing Then Throw New Exception("UI body failed: " & failure.Message, failure)
        If mUnexpected.Count > 0 Then Throw New Exception("unexpected dialog: " & String.Join(" / ", mUnexpected))
        If mPending.Count > 0 Then Throw New Exception(mPending.Count & " expected dialog(s) did not open")
    End Sub

    ''' <summary>
    ''' The next modal dialog that opens goes to the handler, which must close it; handlers are
    ''' served in the order they were given. Call before the action that opens the dialog; a handler
    ''' may itself expect the dialogs its own actions open.
    ''' </summary>
    Friend Sub Expect(handler As Action(Of Form))
        mPending.Enqueue(handler)
        Dim watch As Windows.Forms.Timer = Nothing
        watch = NewTimer(50, Sub()
                                 Dim dlg = OpenDialog()
                                 If dlg Is Nothing Then Return
                                 watch.Stop()
                                 mClaimed.Add(dlg)
                                 Messages.Add(TextOf(dlg))
                                 Try
                                     mPending.Dequeue()(dlg)
                                 Catch ex As Exception
                                     ' Kept for Run to rethrow; the dialog is closed so the body goes on.
                                     If mHandlerFailure Is Nothing Then mHandlerFailure = ex
                                     If dlg.Visible Then dlg.DialogResult = DialogResult.Cancel
                                 End Try
                             End Sub)
    End Sub

    ''' <summary>Answers the next message box (or dialog) with the given result.</summary>
    Friend Sub Answer(result As DialogResult)
        Expect(Sub(dlg) dlg.DialogResult = result)
    End Sub

    ''' <summary>The message of a message box, or the title of any other dialog.</summary>
    Friend Function TextOf(dlg As Form) As String
        Dim field = dlg.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
        Return If(field Is Nothing, dlg.Text, CStr(field.GetValue(dlg)))
    End Function

    ''' <summary>The CommonDialog (file or folder dialog) that a dialog form belongs to.</summary>
    Friend Function OwnerOf(dlg As Form) As CommonDialog
        Return CType(dlg.GetType().GetField("owner", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(dlg), CommonDialog)
    End Function

    ''' <summary>Calls a protected or private member of a control, as a user's action would.</summary>
    Friend Sub Raise(target As Object, method As String, ParamArray args() As Object)
        target.GetType().GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(target, args)
    End Sub

    ''' <summary>
    ''' Starts the program afresh: the main window's default instance is disposed (and its fonts and
    ''' images finalized, see Run) and a new one is shown, which reads XMLDB and the settings file
    ''' (deleted first unless kept).
    ''' </summary>
    Friend Function StartMain(Optional keepSettings As Boolean = False) As FormMain
        Global.LanraVio.My.MyProject.Forms.FormMain = Nothing
        GC.Collect()
        GC.WaitForPendingFinalizers()
        If Not keepSettings Then IO.File.Delete(IO.Path.Combine(Application.StartupPath, "XMLDB", "AppSetting.xml"))
        Dim main = Global.LanraVio.My.MyProject.Forms.FormMain
        main.Show()
        Return main
    End Function

    ''' <summary>Writes a solid-colour PNG of the given size into a temporary folder.</summary>
    Friend Function Png(colour As Color, width As Integer, height As Integer, Optional name As String = Nothing) As String
        Static folder As String = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), "lanravio-tests-" & Process.GetCurrentProcess().Id)).FullName
        Dim file = IO.Path.Combine(folder, If(name, Guid.NewGuid().ToString("N") & ".png"))
        Using bmp As New Bitmap(width, height), g = Graphics.FromImage(bmp)
            g.Clear(colour)
            bmp.Save(file, Imaging.ImageFormat.Png)
        End Using
        Return file
    End Function

    ''' <summary>Drops the file on the control, as the user's drag and drop does.</summary>
    Friend Sub Drop(target As Control, file As String)
        Raise(target, "OnDragDrop", FileDrag(file))
    End Sub

    ''' <summary>The effect the control offers when the file is dragged over it.</summary>
    Friend Function DragEffect(target As Control, file As String) As DragDropEffects
        Dim e = FileDrag(file)
        Raise(target, "OnDragEnter", e)
        Return e.Effect
    End Function

    Friend Function PixelOf(image As Image, x As Integer, y As Integer) As Integer
        Return CType(image, Bitmap).GetPixel(x, y).ToArgb()
    End Function

    Private Function FileDrag(file As String) As DragEventArgs
        Return New DragEventArgs(New DataObject(DataFormats.FileDrop, New String() {file}), 0, 0, 0, DragDropEffects.Copy, DragDropEffects.None)
    End Function

    ''' <summary>The tree node of a vehicle, in either tree view.</summary>
    Friend Function Vehicle(main As FormMain, name As String) As TreeNode
        Return main.TreeView.Nodes.Cast(Of TreeNode).SelectMany(Function(g) g.Nodes.Cast(Of TreeNode)).First(Function(n) n.Text.EndsWith(name))
    End Function

    ''' <summary>Fills the file name into a save dialog and presses its Save button.</summary>
    Friend Sub SaveAs(dlg As Form, file As String)
        Dim owner = OwnerOf(dlg)
        CType(GetType(FileDialog).GetField("fileNameComboBox", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(owner), ComboBox).Text = file
        CType(GetType(FileDialog).GetField("openSaveButton", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(owner), Button).PerformClick()
    End Sub

    ''' <summary>Chooses the folder in a folder dialog and presses its OK button.</summary>
    Friend Sub ChooseFolder(dlg As Form, folder As String)
        Dim owner = CType(OwnerOf(dlg), FolderBrowserDialog)
        owner.SelectedPath = folder
        CType(GetType(FolderBrowserDialog).GetField("okButton", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(owner), Button).PerformClick()
    End Sub

    ''' <summary>A new empty temporary folder.</summary>
    Friend Function NewFolder() As String
        Return IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), "lanravio-tests-" & Guid.NewGuid().ToString("N"))).FullName
    End Function

    ''' <summary>Presses a shortcut key in the form, as the keyboard does.</summary>
    Friend Sub Key(form As Form, keys As Keys)
        Raise(form, "ProcessCmdKey", Message.Create(form.Handle, &H100, CType(keys, IntPtr), IntPtr.Zero), keys)
    End Sub

    ''' <summary>The texts of tree nodes, in order.</summary>
    Friend Function Texts(nodes As TreeNodeCollection) As String()
        Return nodes.Cast(Of TreeNode).Select(Function(n) n.Text).ToArray()
    End Function

    Private Function NewTimer(interval As Integer, tick As Action) As Windows.Forms.Timer
        NewTimer = New Windows.Forms.Timer With {.Interval = interval}
        AddHandler NewTimer.Tick, Sub() tick()
        mTimers.Add(NewTimer)
        NewTimer.Start()
    End Function

    Private Function OpenDialog() As Form
        For Each f As Form In Application.OpenForms
            If f.Modal AndAlso f.Visible AndAlso Not mClaimed.Contains(f) Then Return f
        Next
        Return Nothing
    End Function

    Private Sub CloseUnexpected()
        Dim dlg = OpenDialog()
        If dlg Is Nothing Then Return
        ' Seen on two ticks in a row: no Expect is coming for it.
        If mSuspects.Add(dlg) Then Return
        mClaimed.Add(dlg)
        mUnexpected.Add(TextOf(dlg))
        dlg.DialogResult = DialogResult.Cancel
    End Sub
End Module
