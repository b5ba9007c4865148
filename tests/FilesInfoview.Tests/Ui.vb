''' <summary>
''' Runs every test body on one UI thread with the main window shown, and answers the modal windows
''' that the program opens from a Forms timer, which keeps ticking inside their loops.
''' </summary>
Friend Module Ui
    Private ReadOnly Work As New BlockingCollection(Of Action)
    Private ReadOnly Pending As New Queue(Of Action(Of Form))
    Private ReadOnly Seen As New HashSet(Of Form)
    Private Worker As Thread
    Private Count As Integer
    Private AnswerFailure As Exception
    ''' <summary>The working folder of the tests; it holds the stand-in C:/F&amp;F_commander.</summary>
    Public Root As String
    ''' <summary>The texts of the message boxes shown during the running test.</summary>
    Public ReadOnly Messages As New List(Of String)

    Public ReadOnly Property F As Form1
        Get
            Return Files_Info_view.My.MyProject.Forms.Form1
        End Get
    End Property

    Public Sub Run(body As Action)
        SyncLock Work
            If Worker Is Nothing Then
                Worker = New Thread(Sub()
                                        For Each job In Work.GetConsumingEnumerable()
                                            job()
                                        Next
                                    End Sub)
                Worker.IsBackground = True
                Worker.Start()
            End If
        End SyncLock
        Dim failure As Exception = Nothing
        Dim done As New ManualResetEventSlim()
        Work.Add(Sub()
                     Try
                         If Root Is Nothing Then Start()
                         If Not F.Visible Then F.Show()
                         Messages.Clear()
                         Pending.Clear()
                         AnswerFailure = Nothing
                         body()
                         If AnswerFailure IsNot Nothing Then failure = AnswerFailure
                     Catch ex As Exception
                         failure = ex
                     End Try
                     done.Set()
                 End Sub)
        If Not done.Wait(TimeSpan.FromSeconds(60)) Then Throw New TimeoutException("a window stayed open")
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    Private Sub Start()
        Root = Path.Combine(Path.GetTempPath(), "ffc-" & Guid.NewGuid().ToString("N").Substring(0, 8))
        Directory.CreateDirectory(Path.Combine(Root, "C:", "F&F_commander"))
        Environment.CurrentDirectory = Root
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler timer.Tick, AddressOf OnTimer
        timer.Start()
    End Sub

    ''' <summary>
    ''' Hands each shown window to the next queued answer, or closes it when none is queued, and
    ''' keeps the text of every message box (Mono's message box form holds it in msgbox_text). A
    ''' window that is still open after its answer gets the next one.
    ''' </summary>
    Private Sub OnTimer(sender As Object, e As EventArgs)
        For Each w As Form In Application.OpenForms
            If w IsNot F AndAlso w.Visible AndAlso Seen.Add(w) Then
                Dim text = w.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                If text IsNot Nothing Then Messages.Add(text.GetValue(w))
                Dim answer As Action(Of Form) = If(Pending.Count > 0, Pending.Dequeue(), Sub(x) x.Close())
                w.BeginInvoke(Sub()
                                  Try
                                      answer(w)
                                  Catch ex As Exception
                                      AnswerFailure = ex
                                      w.Close()
                                  End Try
                                  Seen.Remove(w)
                              End Sub)
                Exit For
            End If
        Next
    End Sub

    ''' <summary>Queues answers for the next windows that open, in order.</summary>
    Public Sub Answer(ParamArray answers() As Action(Of Form))
        For Each a In answers
            Pending.Enqueue(a)
        Next
    End Sub

    ''' <summary>An answer that clicks the button with this text.</summary>
    Public Function Press(text As String) As Action(Of Form)
        Return Sub(w) w.Controls.OfType(Of Button)().First(Function(b) b.Text = text).PerformClick()
    End Function

    ''' <summary>An answer for FormCopy: browse to dir, then copy.</summary>
    Public Function CopyInto(dir As String) As Action(Of Form)
        Return Sub(w)
                   Browse(DirectCast(w, FormCopy), dir)
                   DirectCast(w, FormCopy).btnCopy.PerformClick()
               End Sub
    End Function

    ''' <summary>In FormCopy: drive "/", then a click on each folder down to dir.</summary>
    Public Sub Browse(copy As FormCopy, dir As String)
        copy.DriversList2.SelectedItem = "/"
        For Each part In dir.Split({"/"c}, StringSplitOptions.RemoveEmptyEntries)
            Click(copy.FolderList3, part)
        Next
    End Sub

    ''' <summary>An answer for FormRename: types the new name and renames.</summary>
    Public Function NewName(name As String) As Action(Of Form)
        Return Sub(w)
                   DirectCast(w, FormRename).txtSetNewName.Text = name
                   DirectCast(w, FormRename).btnRename.PerformClick()
               End Sub
    End Function

    ''' <summary>An answer for FormMultipleR: base name, start index, position and separator.</summary>
    Public Function Batch(name As String, start As Integer, position As Integer, separator As Integer) As Action(Of Form)
        Return Sub(w)
                   Dim batchForm = DirectCast(w, FormMultipleR)
                   batchForm.txtMainName.Text = name
                   batchForm.txtIndexStartAt.Value = start
                   batchForm.comboPositionI.SelectedIndex = position
                   batchForm.comboSeprationI.SelectedIndex = separator
                   batchForm.btnSetNames.PerformClick()
               End Sub
    End Function

    ''' <summary>
    ''' Makes a new folder under Root holding these entries: a name ending in "/" is a folder, a
    ''' file holds its own name.
    ''' </summary>
    Public Function Make(ParamArray entries() As String) As String
        Count += 1
        Dim dir = Path.Combine(Root, "t" & Count)
        Directory.CreateDirectory(dir)
        For Each entry In entries
            Directory.CreateDirectory(Path.GetDirectoryName(Path.Combine(dir, entry)))
            If Not entry.EndsWith("/") Then File.WriteAllText(Path.Combine(dir, entry), entry)
        Next
        Return dir
    End Function

    ''' <summary>
    ''' Opens dir as a user would, with all types shown and nothing ticked: drive "/", then a
    ''' double-click on each folder on the way.
    ''' </summary>
    Public Function Go(dir As String) As String
        F.FileTypeList.SelectedIndex = 0
        F.CheckBox1.Checked = False
        F.CheckBox2.Checked = False
        F.DriversList.SelectedIndex = -1
        F.DriversList.SelectedItem = "/"
        For Each part In dir.Split({"/"c}, StringSplitOptions.RemoveEmptyEntries)
            DoubleClick(part)
        Next
        Return dir
    End Function

    Public Function Open(ParamArray entries() As String) As String
        Return Go(Make(entries))
    End Function

    Public Sub DoubleClick(folder As String)
        F.FolderList.SelectedItem = folder
        Raise(F.FolderList, "OnDoubleClick", EventArgs.Empty)
    End Sub

    ''' <summary>Selects the item and clicks it, as in FormCopy's folder list.</summary>
    Public Sub Click(list As ListBox, item As String)
        list.SelectedItem = item
        Raise(list, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0))
    End Sub

    Public Sub Raise(control As Control, method As String, args As EventArgs)
        GetType(Control).GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, {args})
    End Sub

    ''' <summary>Ticks these items of a checked list.</summary>
    Public Sub Tick(list As CheckedListBox, ParamArray names() As String)
        For Each name In names
            list.SetItemChecked(list.Items.IndexOf(name), True)
        Next
    End Sub

    ''' <summary>
    ''' Runs body with this thread's CAP_DAC_OVERRIDE and CAP_DAC_READ_SEARCH lowered, so that a
    ''' test run as root is refused what chmod 000 locks, as a user is.
    ''' </summary>
    Public Sub Unprivileged(body As Action)
        Dim header = {&H20080522, 0}
        Dim caps(5) As Integer
        capget(header, caps)
        Dim effective = caps(0)
        caps(0) = effective And Not 6
        capset(header, caps)
        Try
            body()
        Finally
            caps(0) = effective
            capset(header, caps)
        End Try
    End Sub

    Private Declare Function capget Lib "libc" (header() As Integer, caps() As Integer) As Integer
    Private Declare Function capset Lib "libc" (header() As Integer, caps() As Integer) As Integer
    Public Declare Function chmod Lib "libc" (path As String, mode As Integer) As Integer

    ''' <summary>Makes a file of this many bytes.</summary>
    Public Sub Sized(file As String, bytes As Long)
        Using stream = IO.File.Create(file)
            stream.SetLength(bytes)
        End Using
    End Sub

    ''' <summary>A path as the program writes it, with "/" for its "\".</summary>
    Public Function Slash(path As String) As String
        Return path.Replace("\"c, "/"c)
    End Function

    Public Function Items(list As ListBox) As String()
        Return list.Items.Cast(Of String)().OrderBy(Function(s) s, StringComparer.Ordinal).ToArray()
    End Function

    Public Function Entries(dir As String) As String()
        Return Directory.GetFileSystemEntries(dir).Select(AddressOf Path.GetFileName).OrderBy(Function(s) s, StringComparer.Ordinal).ToArray()
    End Function
End Module
