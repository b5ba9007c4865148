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
    ''' <summary>The working folder of the tests; it holds the stand-in C:/F&amp;F_commander.</summary>
    Public Root As String
    ''' <summary>The texts of the message boxes shown during the running test.</summary>
    Public ReadOnly Messages As New List(Of String)

    Public ReadOnly Property F As Files_Info_view.Form1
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
                         Messages.Clear()
                         Pending.Clear()
                         body()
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
        AddHandler timer.Tick, AddressOf Tick
        timer.Start()
        F.Show()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Hands each newly shown window to the next queued answer, or closes it when none is queued,
    ''' and keeps the text of every message box.
    ''' </summary>
    Private Sub Tick(sender As Object, e As EventArgs)
        Seen.RemoveWhere(Function(w) Not w.Visible)
        For Each w As Form In Application.OpenForms
            If w IsNot F AndAlso w.Visible AndAlso Seen.Add(w) Then
                Dim text = w.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                If text IsNot Nothing Then Messages.Add(text.GetValue(w))
                Dim answer As Action(Of Form) = If(Pending.Count > 0, Pending.Dequeue(), Sub(x) x.Close())
                w.BeginInvoke(Sub() answer(w))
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

    ''' <summary>
    ''' Makes a new folder under Root holding these entries (a name ending in "/" is a folder, a
    ''' file holds its own name) and opens it as a user would: drive "/", then a double-click on
    ''' each folder on the way.
    ''' </summary>
    Public Function Open(ParamArray entries() As String) As String
        Count += 1
        Dim dir = Path.Combine(Root, "t" & Count)
        Directory.CreateDirectory(dir)
        For Each entry In entries
            If entry.EndsWith("/") Then
                Directory.CreateDirectory(Path.Combine(dir, entry))
            Else
                File.WriteAllText(Path.Combine(dir, entry), entry)
            End If
        Next
        F.DriversList.SelectedIndex = -1
        F.DriversList.SelectedItem = "/"
        For Each part In dir.Split({"/"c}, StringSplitOptions.RemoveEmptyEntries)
            DoubleClick(part)
        Next
        Return dir
    End Function

    Public Sub DoubleClick(folder As String)
        F.FolderList.SelectedItem = folder
        GetType(Control).GetMethod("OnDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(F.FolderList, {EventArgs.Empty})
    End Sub

    Public Function Items(list As ListBox) As String()
        Return list.Items.Cast(Of String)().OrderBy(Function(s) s).ToArray()
    End Function
End Module
