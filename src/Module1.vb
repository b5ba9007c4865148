' Runs a two-pane file manager whose shared module fields hold the browsing state, while the
' routines read and fill controls on Form1, FormCopy, FormRename, FormMultipleR, Form2 and Form3
' directly. The main pane follows targetf under the drive root DrivePachHDD, and the
' copy-destination pane on FormCopy follows targetfNew under DrivePachHDD2. Listing routines fill
' both the visible lists and the hidden HideFileList and HideDirList copies, which the search
' routines filter later, and they build newline-joined name lists that savedata writes into a text
' report. Copy, rename and delete routines act on the checked or selected items and then reload
' the lists. Every routine is a Function returning Integer that never assigns a result, so callers
' always receive 0.
Imports System.IO

Module Module1

    ''' <summary>
    ''' Drive root chosen in the main pane. The comparisons below treat it as a name that ends in a
    ''' backslash, such as the C:\ entries that GetDrivers lists.
    ''' </summary>
    Public DrivePachHDD As String
    ''' <summary>
    ''' Drive root of the destination pane on FormCopy, compared the same way as DrivePachHDD.
    ''' </summary>
    Public DrivePachHDD2 As String


    ''' <summary>
    ''' Folder shown in the main pane. Paths are built as targetf, a backslash and a name, so it is
    ''' kept without a trailing backslash except when it equals the drive root.
    ''' </summary>
    Public targetf As String
    Public targetfBef As String
    ''' <summary>
    ''' Destination folder chosen in FormCopy. When it is empty, the copy routines and MakeFolder do
    ''' nothing but warn or return.
    ''' </summary>
    Public targetfNew As String
    Public SaveDir As String
    Public SaveFile As String
    ''' <summary>
    ''' Newline-joined folder and file names for the report. Each name is preceded by a line break,
    ''' so the text starts with an empty line.
    ''' </summary>
    Public GetDirList As String
    Public GetRootDirList As String
    Public GetFileList As String
    ''' <summary>
    ''' Counters are held as text. Assigning the Integer item counts converts them, and savedata
    ''' concatenates them straight into the report.
    ''' </summary>
    Public CountFolders As String = 0
    Public CountRootFolders As String = 0
    Public CountFiles As String = 0
    Public dateget As String
    Public dateget2 As String
    ''' <summary>
    ''' Timestamp in dd.MM.yyyy H:mm form, built by DateTimeSet for the report header.
    ''' </summary>
    Public actualtime As String
    Public Shour As String
    Public Smin As String
    Public NameGenerateFile As String
    Public PutFileName As String
    ''' <summary>
    ''' Each size field begins empty and holds first the raw quotient, then the formatted text with
    ''' two decimals.
    ''' </summary>
    Public SizeDirFull As String
    Public SizeFileFull As String
    Public Path0 As String
    Public Path1 As String
    ''' <summary>
    ''' Text that the search routines match, without regard to case, against the hidden lists.
    ''' </summary>
    Public SearchText As String
    ''' <summary>
    ''' Drive figures in bytes and percentages, kept as text by HDDProperties. The arithmetic on
    ''' them converts the text back to numbers.
    ''' </summary>
    Public hddfreespace As String
    Public hddtotalsize As String
    Public hddusedsize As String
    Public hddPercent As String
    Public hddPercentFree As String
    ''' <summary>
    ''' Wildcard passed to GetFiles. SetFileType sets it from FileTypeList.
    ''' </summary>
    Public FileTypes As String
    ''' <summary>
    ''' Number of items copied in the current copy run. It is reset at the start of each copy
    ''' routine.
    ''' </summary>
    Public CountCopyFiles As Double
    ''' <summary>
    ''' Snapshot of targetfNew taken when a copy run starts. targetFromCopy and targetToCopy hold
    ''' the source and destination path of the item being copied.
    ''' </summary>
    Public targetSelect As String
    Public targetFromCopy As String
    Public targetToCopy As String
    Public fullPath As String
    Public Selected As Boolean
    Public Selected2 As Boolean
    ''' <summary>
    ''' Choose which list CheckForSelect inspects, the file list, the folder list, or both in that
    ''' order.
    ''' </summary>
    Public ForFiles As Boolean
    Public ForFolders As Boolean
    Public RenFiles As Boolean
    Public RenFolders As Boolean
    Public helpme As String

    ''' <summary>
    ''' Refills the main drive list with the root name of each drive DriveInfo reports. The list is
    ''' cleared first so repeated calls do not add duplicates.
    ''' </summary>
    Public Function GetDrivers() As Integer
        Form1.DriversList.Items.Clear()
        Dim objDrive As DriveInfo
        Dim objDrives() As DriveInfo = DriveInfo.GetDrives()
        For Each objDrive In objDrives
            Form1.DriversList.Items.Add(objDrive.Name)
        Next

    End Function
    ''' <summary>
    ''' Same as GetDrivers, for the destination drive list on FormCopy.
    ''' </summary>
    Public Function GetDrivers2() As Integer

        FormCopy.DriversList2.Items.Clear()

        Dim objDrive As DriveInfo

        Dim objDrives() As DriveInfo = DriveInfo.GetDrives()


        For Each objDrive In objDrives
            FormCopy.DriversList2.Items.Add(objDrive.Name)
        Next

    End Function
    ''' <summary>
    ''' Lists the top-level folders of DrivePachHDD in the main pane. When no drive is chosen it
    ''' only clears the status text. It empties HideFileList and HideDirList without refilling them,
    ''' so a search run straight after it has nothing to filter until a later listing fills them
    ''' again.
    ''' </summary>
    Public Function GetFolders() As Integer

        If (Form1.DriversList.Text = "") Then
        Else

            ' Under Resume Next, an unreadable or not-ready drive raises errors that are skipped,
            ' and execution continues with the following statement.
            On Error Resume Next
            Dim objDirectory As DirectoryInfo
            Form1.FolderList.Items.Clear()
            Form1.HideFileList.Items.Clear()
            Form1.HideDirList.Items.Clear()
            objDirectory = New DirectoryInfo(DrivePachHDD)
            Dim arrDirInfo() As DirectoryInfo = _
            objDirectory.GetDirectories()
            GetDirList = ""
            For Each objDirectory In arrDirInfo
                Form1.FolderList.Items.Add(objDirectory.Name)
                GetDirList = GetDirList & vbNewLine & objDirectory.Name
            Next
            ' Updates the counters and labels from the lists just filled.
            CountDir_and_Files()


        End If
        Form1.ToolDate1.Text = ""
    End Function
    ''' <summary>
    ''' Lists the top-level folders of DrivePachHDD2 in the destination pane. It does nothing when
    ''' no destination drive is chosen.
    ''' </summary>
    Public Function GetFolders2() As Integer
        If (FormCopy.DriversList2.Text = "") Then
        Else
            On Error Resume Next
            Dim objDirectory As DirectoryInfo
            FormCopy.FolderList3.Items.Clear()
            objDirectory = New DirectoryInfo(DrivePachHDD2)
            Dim arrDirInfo() As DirectoryInfo = _
            objDirectory.GetDirectories()
            For Each objDirectory In arrDirInfo
                FormCopy.FolderList3.Items.Add(objDirectory.Name)
            Next
        End If
    End Function
    ''' <summary>
    ''' Maps the index chosen in FileTypeList to a wildcard and relists the current folder with it.
    ''' An index outside 0 to 25, such as -1 when nothing is chosen, leaves FileTypes as it was and
    ''' relists nothing. With a three-letter extension, GetFiles also matches longer extensions that
    ''' start with it, so *.doc also lists .docx files and *.htm also lists .html files.
    ''' </summary>
    Public Function SetFileType() As Integer
        Select Case Form1.FileTypeList.SelectedIndex
            Case Is = 0
                FileTypes = "*.*"
                refreshNavigation()
            Case Is = 1
                FileTypes = "*.rar"
                refreshNavigation()
            Case Is = 2
                FileTypes = "*.zip"
                refreshNavigation()
            Case Is = 3
                FileTypes = "*.doc"
                refreshNavigation()
            Case Is = 4
                FileTypes = "*.rtf"
                refreshNavigation()
            Case Is = 5
                FileTypes = "*.txt"
                refreshNavigation()
            Case Is = 6
                FileTypes = "*.htm"
                refreshNavigation()
            Case Is = 7
                FileTypes = "*.php"
                refreshNavigation()
            Case Is = 8
                FileTypes = "*.jpg"
                refreshNavigation()
            Case Is = 9
                FileTypes = "*.jpeg"
                refreshNavigation()
            Case Is = 10
                FileTypes = "*.png"
                refreshNavigation()
            Case Is = 11
                FileTypes = "*.gif"
                refreshNavigation()
            Case Is = 12
                FileTypes = "*.tif"
                refreshNavigation()
            Case Is = 13
                FileTypes = "*.bmp"
                refreshNavigation()

            Case Is = 14
                FileTypes = "*.wmf"
                refreshNavigation()

            Case Is = 15
                FileTypes = "*.ico"
                refreshNavigation()

            Case Is = 16
                FileTypes = "*.psd"
                refreshNavigation()

            Case Is = 17
                FileTypes = "*.pdf"
                refreshNavigation()

            Case Is = 18
                FileTypes = "*.mp3"
                refreshNavigation()

            Case Is = 19
                FileTypes = "*.mp4"
                refreshNavigation()

            Case Is = 20
                FileTypes = "*.avi"
                refreshNavigation()

            Case Is = 21
                FileTypes = "*.mpg"
                refreshNavigation()

            Case Is = 22
                FileTypes = "*.mpeg"
                refreshNavigation()

            Case Is = 23
                FileTypes = "*.mov"
                refreshNavigation()

            Case Is = 24
                FileTypes = "*.exe"
                refreshNavigation()

            Case Is = 25
                FileTypes = "*.dll"
                refreshNavigation()

        End Select
    End Function

    ''' <summary>
    ''' Reloads the main pane for targetf. SetFileType first relists the files, then the folder
    ''' lists are rebuilt, and a path that no longer exists leaves every list untouched.
    ''' CountDir_and_Files runs once inside SetFileType, while FolderList still holds the old
    ''' folders, and again at the end, so the counts are right only after the second call.
    ''' </summary>
    Public Function LoadFilesList() As Integer
        On Error Resume Next

        SetFileType()

        If IO.Directory.Exists(targetf) Then

            ' All three folder lists are rebuilt together, so the visible lists and the hidden
            ' copy that SearchDir filters hold the same names.
            Form1.FolderList.Items.Clear()
            Form1.FolderList2.Items.Clear()
            Form1.HideDirList.Items.Clear()
            Dim objDirectory As DirectoryInfo

            objDirectory = New DirectoryInfo(targetf)

            ' A folder that cannot be read is reported rather than shown as empty. Err is cleared
            ' first, since SetFileType can leave behind an error that it skipped.
            Err.Clear()
            Dim arrDirInfo() As DirectoryInfo = _
            objDirectory.GetDirectories()
            If Err.Number <> 0 Then MsgBox(Err.Description, MsgBoxStyle.Critical, "F&F Commander")
            GetDirList = ""

            For Each objDirectory In arrDirInfo

                Form1.FolderList.Items.Add(objDirectory.Name)
                Form1.FolderList2.Items.Add(objDirectory.Name)
                Form1.HideDirList.Items.Add(objDirectory.Name)
                GetDirList = GetDirList & vbNewLine & objDirectory.Name

            Next
            Form1.txtTarget.Text = targetf
            CountDir_and_Files()

        Else

        End If

    End Function
    ''' <summary>
    ''' Lists the subfolders of targetfNew in the destination pane. It has no error handler, so an
    ''' unreadable folder raises the error to the caller.
    ''' </summary>
    Public Function LoadFilesList2() As Integer

        If IO.Directory.Exists(targetfNew) Then

            FormCopy.FolderList3.Items.Clear()

            Dim objDirectory As DirectoryInfo

            objDirectory = New DirectoryInfo(targetfNew)

            Dim arrDirInfo() As DirectoryInfo = _
            objDirectory.GetDirectories()

            For Each objDirectory In arrDirInfo

                FormCopy.FolderList3.Items.Add(objDirectory.Name)
            Next
            FormCopy.txtTarget2.Text = targetfNew
        Else

        End If

    End Function
    ''' <summary>
    ''' Moves the main pane up one level by cutting targetf at its last backslash. With DrivePachHDD
    ''' = C:\, the path C:\Data\Photos becomes C:\Data. C:\Data becomes C:, which the second test
    ''' turns back into C:\. At C:\ itself the cut gives C: and then C:\ again, so the pane stays at
    ''' the root.
    ''' </summary>
    Public Function NavigationBack() As Integer
        On Error Resume Next
        If targetf & "\" <> DrivePachHDD Then
            targetf = targetf.Substring(0, targetf.LastIndexOf("\"))
        End If
        If targetf & "\" = DrivePachHDD Then
            targetf = DrivePachHDD
        End If
        Form1.txtTarget.Text = targetf
        LoadFilesList()
    End Function
    ''' <summary>
    ''' Same upward step as NavigationBack, applied to targetfNew and DrivePachHDD2 in the
    ''' destination pane.
    ''' </summary>
    Public Function NavigationBack2() As Integer
        On Error Resume Next
        If targetfNew & "\" <> DrivePachHDD2 Then
            targetfNew = targetfNew.Substring(0, targetfNew.LastIndexOf("\"))
        End If
        If targetfNew & "\" = DrivePachHDD2 Then
            targetfNew = DrivePachHDD2
        End If
        FormCopy.txtTarget2.Text = targetfNew
        LoadFilesList2()
    End Function
    ''' <summary>
    ''' Lists the files of targetf that match FileTypes into the two visible file lists and the
    ''' hidden HideFileList copy, and rebuilds GetFileList for the report. SetFileType calls it
    ''' right after setting FileTypes. If GetFiles fails, the error is skipped and the lists stay
    ''' empty.
    ''' </summary>
    Public Function refreshNavigation() As Integer
        On Error Resume Next
        Form1.FileList.Items.Clear()
        Form1.FileList2.Items.Clear()
        Form1.HideFileList.Items.Clear()
        Dim fileinfo As FileInfo
        Dim objDirectory As DirectoryInfo
        objDirectory = New DirectoryInfo(targetf)

        Dim arrDirInfo() As FileInfo = _
         objDirectory.GetFiles(FileTypes)
        GetFileList = ""
        For Each fileinfo In arrDirInfo
            Form1.FileList.Items.Add(fileinfo.Name)
            Form1.FileList2.Items.Add(fileinfo.Name)
            Form1.HideFileList.Items.Add(fileinfo.Name)
            GetFileList = GetFileList & vbNewLine & fileinfo.Name
        Next
        CountDir_and_Files()
        Form1.ToolDate1.Text = ""
    End Function
    ''' <summary>
    ''' Copies the item counts of FolderList and FileList into the shared counters and labels, so it
    ''' reports whatever the lists show at that moment, including a search filter. The root-folder
    ''' count is refreshed only while targetf is the drive root, written either as C:\ or C:.
    ''' Otherwise it keeps the value from the last time the root was shown.
    ''' </summary>
    Public Function CountDir_and_Files() As Integer

        If targetf = DrivePachHDD Or targetf & "\" = DrivePachHDD Then
            CountRootFolders = Form1.FolderList.Items.Count
            Form1.Label1.Text = CountRootFolders
        End If
        CountFolders = Form1.FolderList.Items.Count
        CountFiles = Form1.FileList.Items.Count
        Form1.txtTarget.Text = targetf
        Form1.Label2.Text = CountFolders
        Form1.Label4.Text = CountFiles

    End Function
    ''' <summary>
    ''' Creates a subfolder of targetfNew named by txtFolderName and moves the destination pane into
    ''' it. An existing name only shows lblExistingFolder. An empty targetfNew does nothing.
    ''' </summary>
    Public Function MakeFolder() As Integer
        On Error Resume Next
        If targetfNew = "" Then
        Else
            If My.Computer.FileSystem.DirectoryExists(targetfNew & "\" & FormCopy.txtFolderName.Text) Then
                FormCopy.lblExistingFolder.Visible = True
            Else
                MkDir(targetfNew & "\" & FormCopy.txtFolderName.Text)
                targetfNew = targetfNew & "\" & FormCopy.txtFolderName.Text
                LoadFilesList2()
                FormCopy.lblExistingFolder.Visible = False
            End If

        End If

    End Function
    ''' <summary>
    ''' Opens FormCopy modally once when at least one item is checked in the list chosen by ForFiles
    ''' or ForFolders, stopping at the first checked item. If the loop reaches the last item with
    ''' none checked, it shows a warning instead. An empty list runs no passes, so neither the
    ''' dialog nor the warning appears.
    ''' </summary>
    Public Function CheckForSelect() As Integer
        On Error Resume Next
        If ForFiles Then
            Dim i As Integer

            Selected = False
            For i = 0 To Form1.FileList2.Items.Count - 1
                On Error Resume Next
                If Form1.FileList2.GetItemChecked(i) Then

                    Selected = True
                    If Selected = True Then
                        FormCopy.ShowDialog()
                        Exit For
                    End If

                End If

                ' The warning is tied to the last index, so it appears once, after every item has
                ' been checked and found unticked.
                If i = Form1.FileList2.Items.Count - 1 And Selected = False Then

                    MsgBox("Няма избрани файлове!" & vbNewLine _
        & "За избор  - етикет 'ИЗБОР ЗА КОПИРАНЕ/ПРЕИМЕНУВАНЕ'.", MsgBoxStyle.Exclamation, "F&F Commander")
                End If
            Next
        End If

        If ForFolders Then
            Dim i As Integer

            Selected2 = False
            For i = 0 To Form1.FolderList2.Items.Count - 1
                On Error Resume Next
                If Form1.FolderList2.GetItemChecked(i) Then

                    Selected2 = True
                    If Selected2 = True Then
                        FormCopy.ShowDialog()
                        Exit For
                    End If

                End If

                If i = Form1.FolderList2.Items.Count - 1 And Selected2 = False Then

                    MsgBox("Няма избрани папки!" & vbNewLine _
        & "За избор  - етикет 'ИЗБОР ЗА КОПИРАНЕ/ПРЕИМЕНУВАНЕ'.", MsgBoxStyle.Exclamation, "F&F Commander")
                End If
            Next
        End If


    End Function
    ''' <summary>
    ''' Counts checked files only up to two, which is all the decision needs. Two or more open
    ''' FormMultipleR. When CheckBox1 is ticked, the user must first confirm renaming them all, and
    ''' No renames nothing. Fewer than two shows a warning.
    ''' </summary>
    Public Function CheckForSelect2() As Integer

        Dim i As Integer
        Dim multiselect As Double = 0
        For i = 0 To Form1.FileList2.Items.Count - 1
            On Error Resume Next
            If Form1.FileList2.GetItemChecked(i) Then
                multiselect = multiselect + 1
                If multiselect = 2 Then Exit For
            End If
        Next

        If multiselect >= 2 Then
            If Form1.CheckBox1.Checked Then
                Select Case MsgBox("Избрани са всички файлове! " & vbNewLine _
                          & "Да се преименуват ли всички ?", _
                          MsgBoxStyle.YesNo, "F&F Commander")
                    Case Is = vbYes
                        FormMultipleR.ShowDialog()
                    Case Is = vbNo

                End Select
            Else
                FormMultipleR.ShowDialog()
            End If
        Else
            MsgBox("Няма избрани файлове или не са избрани минимум 2 файла за групово преименуване !!" & vbNewLine _
        & "За избор  - етикет 'ИЗБОР ЗА КОПИРАНЕ/ПРЕИМЕНУВАНЕ'.", MsgBoxStyle.Exclamation, "F&F Commander")
        End If

    End Function

    ''' <summary>
    ''' Copies every checked file of the main pane into targetfNew. The FormCopy controls are
    ''' disabled first, so the destination cannot change while the loop runs. Afterwards FormCopy is
    ''' closed and SetFileType relists the source folder. An empty targetfNew only shows an error.
    ''' </summary>
    Public Function GetSelectedFiles() As Integer
        CountCopyFiles = 0
        targetSelect = ""
        targetSelect = targetfNew
        Dim i As Integer
        If targetfNew = "" Then
            MsgBox("Няма избрано устройство или папка!", MsgBoxStyle.Critical, "F&F Commander")
        Else
            FormCopy.btnCopy.Enabled = False
            FormCopy.btnCancel.Enabled = False
            FormCopy.FolderList3.Enabled = False
            FormCopy.DriversList2.Enabled = False
            FormCopy.btnHome2.Enabled = False
            FormCopy.txtFolderName.Enabled = False
            FormCopy.btnNewFolder.Enabled = False
            For i = 0 To Form1.FileList2.Items.Count - 1

                If Form1.FileList2.GetItemChecked(i) Then
                    Try

                        targetFromCopy = targetf & "\" & Form1.FileList2.Items.Item(i)

                        fullPath = targetf & "\" & Form1.FileList2.Items.Item(i)
                        ' The destination keeps the last path segment, which is the list item's
                        ' own name.
                        Dim FileName As String = System.IO.Path.GetFileName(fullPath)

                        targetToCopy = targetSelect & "\" & FileName
                        ' A name already used in the destination is not overwritten. The copy gets
                        ' a CopyOf(n) prefix instead.
                        If Not System.IO.File.Exists(targetToCopy) Then
                            File.Copy(targetFromCopy, targetToCopy)
                            CountCopyFiles = CountCopyFiles + 1
                        Else
                            Dim No As Integer = 0
                            ' a is reset on each pass, so the loop has no fixed bound and runs
                            ' until a free name is found, trying n = 1, 2, 3 in turn. With
                            ' report.txt and CopyOf(1)report.txt already present, the copy becomes
                            ' CopyOf(2)report.txt.
                            For a = 1 To 10
                                a = a - 1
                                No = No + 1
                                If Not File.Exists((targetSelect & "\CopyOf(" & No & ")" & FileName)) Then

                                    targetToCopy = targetSelect & "\CopyOf(" & No & ")" & FileName
                                    System.IO.File.Copy(targetFromCopy, targetToCopy)
                                    Exit For

                                End If
                            Next
                            ' Renamed copies are counted too. A failed copy throws before this
                            ' line, so it is not counted.
                            CountCopyFiles = CountCopyFiles + 1

                        End If
                    Catch ex As Exception When TypeOf ex Is IOException OrElse TypeOf ex Is UnauthorizedAccessException
                        ' A locked or unreadable item is reported and skipped, and the copy goes on.
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "F&F Commander")
                    End Try
                End If
            Next
            ' The summary appears only when something was copied. A run where every copy failed
            ' leaves just the error messages.
            If CountCopyFiles > 0 Then

                MsgBox(CountCopyFiles & " файла са копирани в папка: " & targetfNew & vbNewLine, MsgBoxStyle.Information, "F&F Commander")
            End If
            FormCopy.Close()
            SetFileType()
        End If
    End Function
    ''' <summary>
    ''' Follows the same flow as GetSelectedFiles for checked folders. Each folder tree is copied
    ''' with CopyDirectory, and a taken name gets the CopyOf(n) prefix. Afterwards both the files
    ''' and the folders of the source pane are relisted.
    ''' </summary>
    Public Function GetSelectedFolders() As Integer
        CountCopyFiles = 0
        targetSelect = ""
        targetSelect = targetfNew
        Dim i As Integer
        If targetfNew = "" Then
            MsgBox("Няма избрано устройство или папка!", MsgBoxStyle.Critical, "F&F Commander")
        Else
            FormCopy.btnCopy.Enabled = False
            FormCopy.btnCancel.Enabled = False
            FormCopy.FolderList3.Enabled = False
            FormCopy.DriversList2.Enabled = False
            FormCopy.btnHome2.Enabled = False
            FormCopy.txtFolderName.Enabled = False
            FormCopy.btnNewFolder.Enabled = False
            For i = 0 To Form1.FolderList2.Items.Count - 1

                If Form1.FolderList2.GetItemChecked(i) Then
                    Try

                        targetFromCopy = targetf & "\" & Form1.FolderList2.Items.Item(i)

                        fullPath = targetf & "\" & Form1.FolderList2.Items.Item(i)
                        Dim FileName As String = System.IO.Path.GetFileName(fullPath)

                        targetToCopy = targetSelect & "\" & FileName
                        If Not System.IO.Directory.Exists(targetToCopy) Then

                            My.Computer.FileSystem.CopyDirectory(targetFromCopy, targetToCopy, True)
                            CountCopyFiles = CountCopyFiles + 1
                        Else
                            Dim No As Integer = 0
                            For a = 1 To 10
                                a = a - 1
                                No = No + 1
                                If Not System.IO.Directory.Exists((targetSelect & "\CopyOf(" & No & ")" & FileName)) Then

                                    targetToCopy = targetSelect & "\CopyOf(" & No & ")" & FileName
                                    My.Computer.FileSystem.CopyDirectory(targetFromCopy, targetToCopy, True)
                                    Exit For

                                End If
                            Next
                            CountCopyFiles = CountCopyFiles + 1

                        End If
                    Catch ex As Exception When TypeOf ex Is IOException OrElse TypeOf ex Is UnauthorizedAccessException
                        ' A locked or unreadable item is reported and skipped, and the copy goes on.
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "F&F Commander")
                    End Try
                End If
            Next
            If CountCopyFiles > 0 Then

                MsgBox(CountCopyFiles & " папка/ите са копирани в папка: " & targetfNew & vbNewLine, MsgBoxStyle.Information, "F&F Commander")
            End If
            FormCopy.Close()
            refreshNavigation()
            LoadFilesList()
        End If
    End Function
    ''' <summary>
    ''' Renames every checked file to a common name plus a running number, keeping each file's
    ''' extension. Separator index 0 gives no separator. An index outside 0 to 11 leaves sepration
    ''' as Nothing, which concatenates as an empty string. An error on one file is skipped, and the
    ''' loop goes on with the next.
    ''' </summary>
    Public Function MultipleRename() As Integer
        On Error Resume Next
        Dim sepration As String
        Select Case FormMultipleR.comboSeprationI.SelectedIndex
            Case Is = 0
                sepration = ""
            Case Is = 1
                sepration = "-"
            Case Is = 2
                sepration = "--"
            Case Is = 3
                sepration = "+"
            Case Is = 4
                sepration = "++"
            Case Is = 5
                sepration = "="
            Case Is = 6
                sepration = "_"
            Case Is = 7
                sepration = "%"
            Case Is = 8
                sepration = "#"
            Case Is = 9
                sepration = "@"
            Case Is = 10
                sepration = "~"
            Case Is = 11
                sepration = "$"
        End Select
        ' Numbering starts one below txtIndexStartAt and is raised before each checked file, so
        ' the first file gets the start value. With start 1, name Trip and separator _, position 0
        ' gives Trip_1.jpg and Trip_2.jpg, and position 1 gives 1_Trip.jpg.
        Dim multiselect As Double = FormMultipleR.txtIndexStartAt.Value - 1
        Dim p As Integer
        For p = 0 To Form1.FileList2.Items.Count - 1

            If Form1.FileList2.GetItemChecked(p) Then

                multiselect = multiselect + 1
                Dim CurrentFullPath As String = targetf & "\" & Form1.FileList2.Items(p)
                Dim strExtension As String = System.IO.Path.GetExtension(CurrentFullPath)
                Dim NewName As String

                If FormMultipleR.comboPositionI.SelectedIndex = 0 Then
                    NewName = FormMultipleR.txtMainName.Text & sepration & multiselect & strExtension
                End If
                If FormMultipleR.comboPositionI.SelectedIndex = 1 Then
                    NewName = multiselect & sepration & FormMultipleR.txtMainName.Text & strExtension
                End If

                ' A file removed since the listing is passed over.
                If System.IO.File.Exists(CurrentFullPath) = True Then

                    ' A taken name gets a NewRenamed(n) prefix, using the same open-ended probe
                    ' from n = 1 as the copy routines. If Trip_1.jpg already exists, the file
                    ' becomes NewRenamed(1)Trip_1.jpg.
                    If Not System.IO.File.Exists(targetf & "\" & NewName) Then
                        My.Computer.FileSystem.RenameFile( _
                        CurrentFullPath, NewName)

                    Else
                        Dim No As Integer = 0
                        For a = 1 To 10
                            a = a - 1
                            No = No + 1

                            If Not System.IO.File.Exists((targetf & "\NewRenamed(" & No & ")" & NewName)) Then
                                My.Computer.FileSystem.RenameFile( _
                                  CurrentFullPath, "NewRenamed(" & No & ")" & NewName)
                                Exit For

                            End If
                        Next

                    End If
                End If

            End If

        Next

        ' The lists are cleared and refilled through SetFileType because the old names no longer
        ' exist, and the checkmarks are lost with them.
        Form1.FileList.Items.Clear()
        Form1.FileList2.Items.Clear()
        Form1.HideFileList.Items.Clear()
        SetFileType()
        FormMultipleR.Close()
    End Function

    ''' <summary>
    ''' Renames the file selected in FileList to the name typed in FormRename, keeping the old
    ''' extension, so notes.txt with plan typed becomes plan.txt. A taken name shows lblExistingFile
    ''' and keeps the form open. A missing file shows a warning.
    ''' </summary>
    Public Function RenameFile() As Integer

        Dim CurrentFullPath As String = targetf & "\" & Form1.FileList.Text
        Dim strExtension As String = System.IO.Path.GetExtension(CurrentFullPath)
        Dim NewName As String = FormRename.txtSetNewName.Text & strExtension

        If System.IO.File.Exists(CurrentFullPath) = True Then
            If Not System.IO.File.Exists(targetf & "\" & NewName) Then
                My.Computer.FileSystem.RenameFile( _
                CurrentFullPath, NewName)
                LoadFilesList()
                FormRename.Close()
            Else
                FormRename.lblExistingFile.Visible = True
            End If
        Else
            MsgBox("Файла за преименуване не съществува!", MsgBoxStyle.Exclamation, "F&F Commander")
        End If

    End Function

    ''' <summary>
    ''' Works like RenameFile for the selected folder, without extension handling, so the typed text
    ''' is the whole new name.
    ''' </summary>
    Public Function RenameFolder() As Integer

        Dim CurrentFullPath As String = targetf & "\" & Form1.FolderList.Text
        Dim NewName As String = FormRename.txtSetNewName.Text

        If My.Computer.FileSystem.DirectoryExists(CurrentFullPath) Then
            If Not My.Computer.FileSystem.DirectoryExists(targetf & "\" & NewName) Then
                FileIO.FileSystem.RenameDirectory(CurrentFullPath, NewName)
                LoadFilesList()
                FormRename.Close()
            Else
                FormRename.lblExistingFile.Visible = True
            End If
        Else
            MsgBox("Папката за преименуване не съществува!", MsgBoxStyle.Exclamation, "F&F Commander")
        End If

    End Function
    ''' <summary>
    ''' After a Yes, sends the selected file to the Recycle Bin, showing only error dialogs, and
    ''' relists the files through SetFileType. A No answer changes nothing.
    ''' </summary>
    Public Function DeleteFile() As Integer

        On Error Resume Next
        If Form1.FileList.Text = "" Then

            MsgBox("Няма избран файл от списъчното поле!", MsgBoxStyle.Exclamation, "F&F Commander")

        Else
            If System.IO.File.Exists(targetf & "\" & Form1.FileList.Text) Then

                Select Case MsgBox("Да се изтрие ли файл " & Form1.FileList.Text, _
                                     MsgBoxStyle.YesNo, "F&F Commander")
                    Case Is = vbYes
                        FileIO.FileSystem.DeleteFile( _
                             targetf & "\" & Form1.FileList.Text, _
                              Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, _
                             Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin)
                        SetFileType()
                    Case Is = vbNo

                End Select

            Else
                MsgBox("Няма избран файл / несъществуващ файл!", MsgBoxStyle.Exclamation, "F&F Commander")
            End If
        End If

    End Function
    ''' <summary>
    ''' After a Yes, sends the selected folder to the Recycle Bin with AllDialogs, so the system
    ''' progress and error dialogs appear, then reloads the main pane. Cancelling in those dialogs
    ''' raises an error that is skipped, and the pane is still reloaded.
    ''' </summary>
    Public Function DeleteFolder() As Integer

        On Error Resume Next
        If Form1.FolderList.Text = "" Then

            MsgBox("Няма избрана папка от списъчното поле!", MsgBoxStyle.Exclamation, "F&F Commander")

        Else
            If My.Computer.FileSystem.DirectoryExists(targetf & "\" & Form1.FolderList.Text) Then

                Select Case MsgBox("Да се изтрие ли папка " & Form1.FolderList.Text, _
                                     MsgBoxStyle.YesNo, "F&F Commander")
                    Case Is = vbYes
                        My.Computer.FileSystem.DeleteDirectory( _
                             targetf & "\" & Form1.FolderList.Text, _
                              Microsoft.VisualBasic.FileIO.UIOption.AllDialogs, _
                             Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin)
                        LoadFilesList()
                    Case Is = vbNo

                End Select

            End If
        End If

    End Function
    ''' <summary>
    ''' Writes a text report of the current folder: counts, size, timestamp and the folder and file
    ''' name lists. The counters and timestamps are refreshed first. DirSize runs only when
    ''' Form2.CheckBox1 is ticked; otherwise Label5 holds whatever size was shown last.
    ''' </summary>
    Public Function savedata() As Integer
        CountDir_and_Files()
        DateTimeSet()
        DateTimeSet2()
        If Form2.CheckBox1.Checked Then
            DirSize()
        End If
        If targetf = DrivePachHDD Or targetf & "\" = DrivePachHDD Then
            GetRootDirList = ""
        End If

        Dim Report As String = "F&F Commander by John Doe - jdoe@mail.example" & vbNewLine & vbNewLine
        Report = Report & "РАЗГЛЕЖДАНА ДИРЕКТОРИЯ (устройство) : " & targetf & vbNewLine
        Report = Report & "Размер на директория: " & targetf & " " & Form1.Label5.Text & vbNewLine
        Report = Report & Form1.Label01.Text & ".......... " & CountRootFolders & vbNewLine
        Report = Report & "ПАПКИ   [ " & targetf & " ] ......... " & CountFolders & vbNewLine
        Report = Report & "ФАЙЛОВЕ [ " & targetf & " ] ......... " & CountFiles & vbNewLine
        Report = Report & Form1.Label04.Text & ".......... " & CountFiles & vbNewLine
        Report = Report & "= = = = = = = = = = АКТУАЛНО КЪМ: " & actualtime & vbNewLine
        Report = Report & vbNewLine
        Report = Report & " ..........  СЪДЪРЖАНИЕ НА .:ПАПКИ & ФАЙЛОВЕ:. В " & targetf & vbNewLine
        Report = Report & " = = = ПАПКИ = = = : " & vbNewLine
        Report = Report & GetDirList & vbNewLine
        Report = Report & " = = = ФАЙЛОВЕ = = = : " & vbNewLine
        Report = Report & GetFileList

        ' The file name is PutFileName, two dashes and the dd-MM-yyyy date from DateTimeSet2, in a
        ' fixed folder on C:. StreamWriter does not create that folder, so it must already exist.
        ' A second report with the same name on the same day replaces the first.
        Dim FilePath As String = ("C:\F&F_commander\" & PutFileName & "--" & dateget2 & ".txt")
        Dim writer As New System.IO.StreamWriter(FilePath)
        writer.WriteLine(Report)
        writer.Close()

        MsgBox("Файла е записан в C:\F&F_commander  !", MsgBoxStyle.Information, "F&F Commander")

    End Function
    ''' <summary>
    ''' DateString returns MM-dd-yyyy, and indexing it picks single characters. Positions 3 and 4
    ''' are the day, 0 and 1 the month, and 6 to 9 the year, so dateget reads dd.MM.yyyy. TimeString
    ''' is HH:mm:ss. Each digit passes through Val and is joined back as text, so 09:05:30 gives
    ''' Shour 09 and Smin 05 with the leading zeros kept.
    ''' </summary>
    Public Function DateTimeSet() As Integer
        dateget = DateString(3) & DateString(4) & "." & DateString(0) & DateString(1) & "." & DateString(6) & DateString(7) & DateString(8) & DateString(9)
        Shour = Val(TimeString(0))
        Shour = Shour & Val(TimeString(1))
        Smin = Val(TimeString(3))
        Smin = Smin & Val(TimeString(4))
        actualtime = dateget & " " & Shour & ":" & Smin
    End Function
    ''' <summary>
    ''' Uses the same reordering as DateTimeSet with dashes instead of dots, giving dd-MM-yyyy for
    ''' the report file name.
    ''' </summary>
    Public Function DateTimeSet2() As Integer
        dateget2 = DateString(3) & DateString(4) & "-" & DateString(0) & DateString(1) & "-" & DateString(6) & DateString(7) & DateString(8) & DateString(9)
    End Function

    ''' <summary>
    ''' Totals the length of every file under the folder selected in FolderList and shows it in
    ''' Label5 in the unit chosen by SizeOption. Below the root with no folder selected, the path
    ''' becomes targetf plus a backslash, so targetf itself is measured. At the drive root with
    ''' nothing selected, it shows a message instead of scanning the whole drive.
    ''' </summary>
    Public Function DirSize() As Integer

        SizeDirFull = ""
        Dim Path2 As String

        ' The root already ends in a backslash, so no separator is added there.
        If targetf <> DrivePachHDD Then
            Path2 = targetf & "\" & Form1.FolderList.Text
        Else
            Path2 = targetf & Form1.FolderList.Text
        End If
        If Path2 & "\" <> DrivePachHDD And Path2 <> DrivePachHDD Then
            If System.IO.Directory.Exists(Path2) Then
                Dim dinfo As New System.IO.DirectoryInfo(Path2)
                Dim _files() As System.IO.FileInfo
                Try
                    _files = dinfo.GetFiles("*.*", System.IO.SearchOption.AllDirectories)
                Catch ex As UnauthorizedAccessException
                    ' A subfolder that cannot be read leaves no size to show, so the reason is shown.
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "F&F Commander")
                    Exit Function
                End Try
                Dim totalsize_of_dir As Long = 0
                For Each _file As System.IO.FileInfo In _files
                    totalsize_of_dir += _file.Length
                Next

                Form1.Label05.Text = Path2
                ' Index 0 picks the unit from the size: up to 1048576 bytes in KB, up to
                ' 1073741824 in MB, and above that in GB. For example, 5000000 bytes gives 5000000
                ' / 1048576 = 4.77 MB. Indexes 1 to 3 force KB, MB or GB and print the unit text
                ' taken from SizeOption.
                Select Case Form1.SizeOption.SelectedIndex

                    Case Is = 0
                        If totalsize_of_dir <= 1048576 Then
                            SizeDirFull = (totalsize_of_dir / 1024)
                            SizeDirFull = FormatNumber(SizeDirFull, 2)
                            Form1.Label5.Text = SizeDirFull & " KB"

                        End If

                        If totalsize_of_dir >= 1048577 And totalsize_of_dir <= 1073741824 Then
                            SizeDirFull = (totalsize_of_dir / 1048576)
                            SizeDirFull = FormatNumber(SizeDirFull, 2)
                            Form1.Label5.Text = SizeDirFull & " MB"

                        End If
                        If totalsize_of_dir > 1073741824 Then
                            SizeDirFull = (totalsize_of_dir / 1073741824)
                            SizeDirFull = FormatNumber(SizeDirFull, 2)
                            Form1.Label5.Text = SizeDirFull & " GB"
                        End If
                    Case Is = 1
                        SizeDirFull = (totalsize_of_dir / 1024)
                        SizeDirFull = FormatNumber(SizeDirFull, 2)
                        Form1.Label5.Text = SizeDirFull & " " & Form1.SizeOption.Text

                    Case Is = 2
                        SizeDirFull = (totalsize_of_dir / 1048576)
                        SizeDirFull = FormatNumber(SizeDirFull, 2)
                        Form1.Label5.Text = SizeDirFull & " " & Form1.SizeOption.Text

                    Case Is = 3
                        SizeDirFull = (totalsize_of_dir / 1073741824)
                        SizeDirFull = FormatNumber(SizeDirFull, 2)
                        Form1.Label5.Text = SizeDirFull & " " & Form1.SizeOption.Text

                End Select
            End If
        Else
            MsgBox("Няма избрана папка за показване на размер!", MsgBoxStyle.Information, "F&F Commander")

        End If

    End Function
    ''' <summary>
    ''' Shows the size and name of the selected file on Form3, using the same KB, MB and GB
    ''' thresholds as DirSize. SizeFileFull is text, so each test converts it back to a number, and
    ''' after the KB branch it already holds the reduced value. For example, 1000000 bytes gives
    ''' 976.56 KB, which fails the later tests, so only one unit is applied.
    ''' </summary>
    Public Function FileSize() As Integer

        SizeFileFull = ""
        If targetf <> DrivePachHDD Then
            Path1 = targetf & "\" & Form1.FileList.Text
        Else
            Path1 = targetf & Form1.FileList.Text
        End If

        If System.IO.File.Exists(Path1) Then
            Dim FI As FileInfo
            Dim FileBytes As Long

            FI = New FileInfo(Path1)
            FileBytes = FI.Length
            SizeFileFull = FileBytes.ToString
            If SizeFileFull <= 1048576 Then
                SizeFileFull = SizeFileFull / 1024
                SizeFileFull = FormatNumber(SizeFileFull, 2)
                Form3.LabelFileSize.Text = SizeFileFull & " KB"

            End If
            If SizeFileFull >= 1048577 And SizeFileFull <= 1073741824 Then
                SizeFileFull = SizeFileFull / 1048576
                SizeFileFull = FormatNumber(SizeFileFull, 2)
                Form3.LabelFileSize.Text = SizeFileFull & " MB"

            End If
            If SizeFileFull > 1073741824 Then
                SizeFileFull = SizeFileFull / 1073741824
                SizeFileFull = FormatNumber(SizeFileFull, 2)
                Form3.LabelFileSize.Text = SizeFileFull & " GB"
            End If
            Form3.LabelFileName.Text = Form1.FileList.Text
        Else
            MsgBox("Няма избран файл !", MsgBoxStyle.Exclamation, "F&F Commander")
        End If
    End Function
    ''' <summary>
    ''' Opens Explorer with the selected file highlighted. The path is quoted so a name with spaces
    ''' stays one argument. Nothing happens when targetf is empty or the file does not exist. At the
    ''' root, no extra backslash is inserted.
    ''' </summary>
    Public Function OpenContainerF() As Integer

        If targetf <> "" Then
            If targetf <> DrivePachHDD Then
                Path0 = targetf & "\" & Form1.FileList.Text
                If System.IO.File.Exists(Path0) Then
                    Shell("explorer /select,""" & Path0 & """", AppWinStyle.NormalFocus)
                End If
            Else
                Path0 = targetf & Form1.FileList.Text
                If System.IO.File.Exists(Path0) Then
                    Shell("explorer /select,""" & Path0 & """", AppWinStyle.NormalFocus)

                End If
            End If
        End If
    End Function
    ''' <summary>
    ''' Opens the selected file through Process.Start. The path is joined with a forward slash,
    ''' which Windows file APIs accept as a separator.
    ''' </summary>
    Public Function OpenAppFile() As Integer
        If System.IO.File.Exists(targetf & "/" & Form1.FileList.Text) Then
            System.Diagnostics.Process.Start(targetf & "/" & Form1.FileList.Text)
        Else
            MsgBox("Този файл не е намерен", MsgBoxStyle.Exclamation, "F&F Commander")
        End If
    End Function
    ''' <summary>
    ''' Puts the current folder path on the clipboard. An empty path makes SetText raise an error,
    ''' which is skipped, so the clipboard is left unchanged.
    ''' </summary>
    Public Function CopyTarget() As Integer
        On Error Resume Next
        System.Windows.Forms.Clipboard.SetText(targetf)
    End Function
    ''' <summary>
    ''' Copies the selected file name. With no selection, SelectedItem is Nothing, the error from
    ''' SetText is skipped, and the clipboard is left unchanged.
    ''' </summary>
    Public Function CopyNameFile() As Integer
        On Error Resume Next
        System.Windows.Forms.Clipboard.SetText(Form1.FileList.SelectedItem)
    End Function
    Public Function CopySubDirName() As Integer
        ' The trailing "/" makes GetDirectoryName return targetf itself rather than its parent;
        ' GetFileName then keeps only the folder's name. targetf itself is left as it is.
        Dim subDir As String = targetf & "/"

        Dim folderName As String

        ' For example, C:\Data\Photos becomes C:\Data\Photos/, GetDirectoryName gives
        ' C:\Data\Photos, and GetFileName gives Photos.
        folderName = System.IO.Path.GetFileName(System.IO.Path.GetDirectoryName(subDir))


        System.Windows.Forms.Clipboard.SetText(folderName)

    End Function
    ''' <summary>
    ''' Filters the hidden full list HideFileList into the two visible file lists by a substring
    ''' match that ignores case. InStr returns the start position for an empty search text, so an
    ''' empty box shows every file. The search box turns red while no match has been found and stays
    ''' white once one has. The status text ends up with the number of matches.
    ''' </summary>
    Public Function SearchFile() As Integer

        Form1.FileList.Items.Clear()
        Form1.FileList2.Items.Clear()
        On Error Resume Next
        Dim itm As String
        Dim counts As Integer
        Dim i As Integer
        counts = Form1.HideFileList.Items.Count - 1

        ' HideFileList is left intact, so each new search starts from the full listing rather than
        ' from the previous result.
        For i = 0 To counts
            itm = Form1.HideFileList.Items(i)
            If InStr(itm.ToLower, SearchText.ToLower) <> 0 Then
                Form1.HideFileList.SelectedIndex = i
                Form1.FileList.Items.Add(itm)
                Form1.FileList2.Items.Add(itm)
                Form1.txtSearch.ForeColor = Color.Black
                Form1.txtSearch.BackColor = Color.White
            Else
                If Form1.FileList.Items.Count = 0 Then
                    Form1.txtSearch.ForeColor = Color.White
                    Form1.txtSearch.BackColor = Color.Tomato
                End If

            End If
            Form1.ToolDate1.Text = "Намерени : " & Form1.FileList.Items.Count

        Next i

    End Function

    ''' <summary>
    ''' Works like SearchFile for folders, filtering HideDirList into FolderList and FolderList2
    ''' with the same coloring and match count.
    ''' </summary>
    Public Function SearchDir() As Integer

        Form1.FolderList.Items.Clear()
        Form1.FolderList2.Items.Clear()
        On Error Resume Next
        Dim itm As String
        Dim counts As Integer
        Dim i As Integer
        counts = Form1.HideDirList.Items.Count - 1

        For i = 0 To counts
            itm = Form1.HideDirList.Items(i)
            If InStr(itm.ToLower, SearchText.ToLower) <> 0 Then
                Form1.HideDirList.SelectedIndex = i
                Form1.FolderList.Items.Add(itm)
                Form1.FolderList2.Items.Add(itm)
                Form1.txtSearch.ForeColor = Color.Black
                Form1.txtSearch.BackColor = Color.White
            Else
                If Form1.FolderList.Items.Count = 0 Then
                    Form1.txtSearch.ForeColor = Color.White
                    Form1.txtSearch.BackColor = Color.Tomato
                End If

            End If
            Form1.ToolDate1.Text = "Намерени : " & Form1.FolderList.Items.Count
        Next i

    End Function

    ''' <summary>
    ''' Shows the used, free and total space of the drive chosen in DriversList as percentages and
    ''' as GB of 1073741824 bytes. A 500 GB drive with 125 GB free has 375 GB used, giving 75.00 %
    ''' used, 25.00 % free and a progress bar at 75. Errors, such as a drive that is not ready, are
    ''' skipped, and the remaining lines run with whatever values are left.
    ''' </summary>
    Public Function HDDProperties() As Integer
        On Error Resume Next
        Dim d As New DriveInfo(Form1.DriversList.Text)

        hddfreespace = d.TotalFreeSpace
        hddtotalsize = d.TotalSize
        hddusedsize = hddtotalsize - hddfreespace
        hddPercent = hddusedsize * 100 / hddtotalsize

        Dim usedGB As String = (hddusedsize / 1073741824)
        Dim freeGB As String = (hddfreespace / 1073741824)
        Dim totalGB As String = (hddtotalsize / 1073741824)


        hddPercent = FormatNumber(hddPercent, 2)
        usedGB = FormatNumber(usedGB, 2)
        freeGB = FormatNumber(freeGB, 2)
        totalGB = FormatNumber(totalGB, 2)

        Form1.ProgressBar1.Value = hddPercent
        Form1.LabelUsedPercent.Text = hddPercent & " % ( " & usedGB & " GB )"

        hddPercentFree = hddfreespace * 100 / hddtotalsize
        hddPercentFree = FormatNumber(hddPercentFree, 2)

        Form1.LabelFreePercent.Text = hddPercentFree & " % ( " & freeGB & " GB )"

        Form1.LabelTotalSpace.Text = totalGB & " GB"
    End Function

End Module
