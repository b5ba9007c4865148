''' <summary>
''' The main window's handlers update shared variables (targetf, DrivePachHDD, CountFiles,
''' CountFolders, ForFiles, ForFolders, RenFiles, RenFolders, SearchText, SizeFileFull, helpme) and
''' then call routines such as GetDrivers, GetFolders, LoadFilesList, DirSize and FileSize, or open
''' modal dialogs. Drive selection resets targetf to the drive root, and double-clicking a folder
''' appends that folder's name to targetf before the file lists are reloaded. FolderList and
''' FileList each have a checkable twin, FolderList2 and FileList2, whose selection is kept in step
''' with them. Copy, rename and delete commands set the flag pair they need first, and only then
''' call the routine or open the dialog that uses those flags.
''' </summary>
Public Class Form1

    ''' <summary>
    ''' Runs once when the form loads, filling the two selection lists and setting the starting
    ''' path, counters and flags before the user can act.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FileTypeList.Items.Add("*.*")
        FileTypeList.Items.Add("*.rar")
        FileTypeList.Items.Add("*.zip")
        FileTypeList.Items.Add("*.doc")
        FileTypeList.Items.Add("*.rtf")
        FileTypeList.Items.Add("*.txt")
        FileTypeList.Items.Add("*.htm")
        FileTypeList.Items.Add("*.php")
        FileTypeList.Items.Add("*.jpg")
        FileTypeList.Items.Add("*.jpeg")
        FileTypeList.Items.Add("*.png")
        FileTypeList.Items.Add("*.gif")
        FileTypeList.Items.Add("*.tif")
        FileTypeList.Items.Add("*.bmp")
        FileTypeList.Items.Add("*.wmf")
        FileTypeList.Items.Add("*.ico")
        FileTypeList.Items.Add("*.psd")
        FileTypeList.Items.Add("*.pdf")
        FileTypeList.Items.Add("*.mp3")
        FileTypeList.Items.Add("*.mp4")
        FileTypeList.Items.Add("*.avi")
        FileTypeList.Items.Add("*.mpg")
        FileTypeList.Items.Add("*.mpeg")
        FileTypeList.Items.Add("*.mov")
        FileTypeList.Items.Add("*.exe")
        FileTypeList.Items.Add("*.dll")
        ' Selecting index 0 raises FileTypeList_SelectedIndexChanged, so SetFileType and the label
        ' update run here with the "*.*" pattern, before GetDrivers is called.
        FileTypeList.SelectedIndex = 0

        ' The first entry is the automatic format option and the next three are fixed units; index
        ' 0 makes the automatic option the default.
        SizeOption.Items.Add("Авто формат")
        SizeOption.Items.Add("KB")
        SizeOption.Items.Add("MB")
        SizeOption.Items.Add("GB")
        SizeOption.SelectedIndex = 0
        GetDrivers()
        ' targetf starts as whatever DrivePachHDD holds after GetDrivers has run.
        targetf = DrivePachHDD
        CountFiles = 0
        CountFolders = 0
        ' The empty Then branch means the folder is created only when it does not exist yet; MkDir
        ' raises an error if creation fails, and nothing here handles it.
        If My.Computer.FileSystem.DirectoryExists("C:\F&F_commander") Then
        Else
            MkDir("C:\F&F_commander")
        End If
        ' DateTimeSet is called before dateget is read, so the status label gets the value it
        ' produces.
        DateTimeSet()
        ToolDate1.Text = dateget
        ' Both copy flags start cleared; the copy menu handlers later set exactly one of them
        ' before calling CheckForSelect.
        ForFiles = False
        ForFolders = False
    End Sub

    ''' <summary>
    ''' Opens the double-clicked folder by extending targetf with its name and reloading the file
    ''' lists for the new path.
    ''' </summary>
    Private Sub FolderList_Doubleclick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FolderList.DoubleClick
        ' The counters are cleared before LoadFilesList runs, so the totals describe only the
        ' newly opened folder.
        CountFiles = 0
        CountFolders = 0
        txtTarget.Text = ""
        ' At the drive root the name is appended without a separator, because a root such as "C:\"
        ' already ends with one: "C:\" plus "Windows" gives "C:\Windows", and opening "System32"
        ' from there takes the Else branch and gives "C:\Windows\System32".
        If targetf = DrivePachHDD Then
            targetf = targetf & FolderList.Text
        Else
            targetf = targetf & "\" & FolderList.Text
        End If
        ' Both file lists are emptied before the reload so that their entries and indexes stay
        ' matched for the selection mirroring below.
        FileList.Items.Clear()
        FileList2.Items.Clear()
        LoadFilesList()
        ' txtTarget was blanked at the start and is set again only after the load, so it shows the
        ' new path once the lists are filled.
        txtTarget.Text = targetf
    End Sub

    ''' <summary>
    ''' Switching drives discards the current path: targetf goes back to the new root, then folders
    ''' are loaded before files, and HDDProperties runs last after the labels are updated.
    ''' </summary>
    Private Sub DriversList_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DriversList.SelectedIndexChanged
        DrivePachHDD = DriversList.Text
        targetf = DrivePachHDD
        GetFolders()
        LoadFilesList()
        Label01.Text = "Папки в " & DrivePachHDD
        LabelStorageName.Text = DriversList.Text
        HDDProperties()
    End Sub

    Private Sub btnHome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHome.Click
        ' An empty targetf means there is no current path, so the button does nothing; otherwise
        ' NavigationBack handles the move.
        If targetf = "" Then
        Else
            NavigationBack()
        End If
    End Sub

    Private Sub FileTypeList_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FileTypeList.SelectedIndexChanged
        SetFileType()
        ' The label repeats the chosen wildcard pattern, for example "*.txt", after SetFileType
        ' has applied it.
        Label04.Text = "Файлове ( " & FileTypeList.Text & " ) :"
    End Sub

    Private Sub SaveFileFolderList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveFileFolderList.Click
       Form2.ShowDialog()
    End Sub

    Private Sub SaveInfomenuToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveInfomenuToolStripMenuItem.Click
        Form2.ShowDialog()
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        MsgBox("Иван Георгиев - author@mail.example", MsgBoxStyle.Information, "F&F Commander")
    End Sub

    Private Sub CloseWindowToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseWindowToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub RefreshDriversToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshDriversToolStripMenuItem.Click
        GetDrivers()
    End Sub

    ''' <summary>
    ''' Same action as the folder context menu's size command, ShowFolderSizeToolStripMenuItem.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        DirSize()
    End Sub

    Private Sub CopyNameToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyNameToolStripMenuItem.Click
        CopyNameFile()
    End Sub

    Private Sub CopyTargetToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyTargetToolStripMenuItem.Click
        CopyTarget()
    End Sub

    Private Sub OpenContainFolderToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenContainFolderToolStripMenuItem.Click
        OpenContainerF()
    End Sub

    Private Sub btnFolderS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFolderS.Click
        ' SearchText is overwritten before the empty check, so clearing the box and clicking also
        ' clears the stored search text.
        SearchText = txtSearch.Text
        If txtSearch.Text = "" Then
        Else
            ' The two options are independent: with both checked, the folder search runs first and
            ' then the file search.
            If SearchInDir.Checked = True Then
                SearchDir()
            End If
            If SearchInFile.Checked = True Then
                SearchFile()
            End If
        End If
    End Sub

    Private Sub txtSearch_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSearch.TextChanged
        ' Restores the default black-on-white colours only when the box is emptied; any other edit
        ' leaves the current colours as they are.
        If txtSearch.Text = "" Then
            txtSearch.ForeColor = Color.Black
            txtSearch.BackColor = Color.White
        End If
    End Sub

    Private Sub HelpMenuToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpMenuToolStripMenuItem.Click
        ' helpme is filled with the full help text before FormHelp opens modally.
        helpme = "1. Зареждане на папки от устройство - избирате от списъка с устройства" & _
                  vbCrLf & "Storage желания дисков носител - HDD, външен HDD или USB. Съдържанието на папките и файловете (ако има такива) се зареждат в списъчните полета." & vbCrLf & vbCrLf & "Важно! При свързване на външен носител трябва да се опресни списъка с устройства, за да станат видими! Това се осъществява от 'Файл' ->'Опресни списък у-ва (Storage)'." & vbCrLf & vbCrLf & "2. Отваряне на папка - отварянето на избрана папка, за да видите съдържанието й става чрез ДВОЙНО КЛИКВАНЕ в лявото списъчно поле." & vbCrLf & vbCrLf & "3. Показване на размер на избрана (селектирана) папка - десен бутон върху избраната папка -> 'Покажи размер на папка' или бутона 'Покажи размер на папка'." & vbCrLf & "4. Показване на размер на избран (селектиран) файл - десен бутон върху избрания файл -> 'Покажи размер на файл' или от менюто 'ОПЦИИ' -> 'Покажи размер на файл'." & vbCrLf & "5. Копиране на папка или няколко папки - избират се папката или папките, които ще се копират - това става от списъчното поле под етикет 'Избор за копиране/преименуване'." & vbCrLf & "За да се изберат, е необходимо да бъде включена отметкана на желаната папка. След което от меню 'ОПЦИИ' -> 'Копирай избрани папки от списък'." & vbCrLf & "В опциите за копиране от диалоговия прозорец трябва да се избере къде да бъде/бъдат копирани - Устроство (Storage); Папка или подпака в съответното устройсво." & vbCrLf & "6. Копиране на файлове или няколко файла- избират се файла или файловете, които ще се копират - това става от списъчното поле под етикет 'Избор за копиране/преименуване'." & vbCrLf & "За да се изберат, е необходимо да бъде включена отметкана на желания файл. След което от меню 'ОПЦИИ' -> 'Копирай избрани файлове от списък'." & vbCrLf & "В опциите за копиране от диалоговия прозорец трябва да се избере къде да бъде/бъдат копирани - Устроство (Storage); Папка или подпака в съответното устройсво." & vbCrLf & vbCrLf & "Важно! Ако вече съществува папка или файл със същото име, те НЯМА да бъдадт заместени. Програмата ще създаде ново копие, като името ще започва с: 'CopyOf(1...). Индекса след CopyOf ще показва колко пъти е копиран/а папката или файла със съответното име!." & vbCrLf & vbCrLf & "7. Преименуване - за преименуване на файл е необходимо да бъде избран от списъчното поле. После се избира от менюто 'ОПЦИИ' -> 'Преименувай файл' или с десен бутон в/у файла от списъка." & vbCrLf & "За групово преименуване на файл - трябва да бъдат избрани минимум 2 файла от сп. поле с под етикет 'Избор за копиране преименуване'." & vbCrLf & "8. Преименуване на папка - за преименуване на папка е необходимо да бъде избрана от списъчното поле. После от менюто 'ОПЦИИ' -> 'Преименуване на папка от списък' или с десен бутон в/у папката от списъка." & vbCrLf & "9. Изтриване на папка или файл - при избор за изтриване на папка или файл, трябва да бъдат избрани от списъчното поле под етикет 'Преглед'. Изтриването става от меню 'ОПЦИИ' или с десен бутон в/у избраната папка/файл. " & vbCrLf & "10. Записване на конфигурация на папки и файлове - Тази опция прави списък на съдържанието за папки и файлове на избрана папка. За целта трябва да отворите съответната папка (т.2), на която ще искате да се направи списък. След това с бутона 'Запиши Dir и File лист' се прави експорт на списъка в TXT формат."

        FormHelp.ShowDialog()
    End Sub

    Private Sub FileList_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FileList.DoubleClick
        OpenAppFile()
    End Sub

    Private Sub FileList_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles FileList.MouseDown
        ' The menu is attached on right mouse-down, before the context menu opens; left clicks
        ' leave whatever strip was attached last.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            FileList.ContextMenuStrip = ContextMenuStrip1
        End If
    End Sub

    Private Sub FolderList_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles FolderList.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            FolderList.ContextMenuStrip = ContextMenuStrip2
        End If
    End Sub
    Private Sub FileSizeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FileSizeToolStripMenuItem.Click
        ' Form3 opens only if SizeFileFull is non-empty after FileSize has run; an empty result
        ' shows no dialog.
        FileSize()
        If SizeFileFull = "" Then
        Else
            Form3.ShowDialog()
        End If
    End Sub

    Private Sub OpenContainFToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenContainFToolStripMenuItem.Click
        OpenContainerF()
    End Sub

    Private Sub FolderList_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FolderList.SelectedIndexChanged
        ' Mirrors the selection into the checkable twin. Setting an index equal to the current one
        ' raises no further event, so the two handlers stop after one round trip; the indexes
        ' refer to the same entry only while both lists hold the same items in the same order.
        FolderList2.SelectedIndex = FolderList.SelectedIndex
    End Sub

    Private Sub FolderList2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FolderList2.SelectedIndexChanged
        FolderList.SelectedIndex = FolderList2.SelectedIndex
    End Sub

    Private Sub FileList_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FileList.SelectedIndexChanged
        ' Same mirroring as for the folder lists, here between FileList and its checkable twin
        ' FileList2.
        FileList2.SelectedIndex = FileList.SelectedIndex
    End Sub

    Private Sub FileList2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FileList2.SelectedIndexChanged
        FileList.SelectedIndex = FileList2.SelectedIndex
    End Sub

    Private Sub OptCopyFileToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptCopyFileToolStripMenuItem1.Click
        ' The flags are set as an exclusive pair before CheckForSelect, which is shared by file
        ' and folder copying; the folder handler below sets the opposite pair.
        ForFiles = True
        ForFolders = False
        CheckForSelect()
    End Sub

    Private Sub OptCopyFolderToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptCopyFolderToolStripMenuItem1.Click
        ForFiles = False
        ForFolders = True
        CheckForSelect()
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        ' The file list is reloaded first, and then refreshNavigation is called.
        LoadFilesList()
        refreshNavigation()
    End Sub

    ''' <summary>
    ''' Checks or unchecks every entry in FileList2 to match CheckBox1; an empty list is left
    ''' untouched, and On Error Resume Next makes a failing item skip ahead instead of stopping the
    ''' loop.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        On Error Resume Next
        If FileList2.Items.Count > 0 Then
            If CheckBox1.Checked = True Then
                On Error Resume Next
                For x = 0 To FileList2.Items.Count - 1
                    FileList2.SetItemChecked(x, True)
                Next
            End If
            If CheckBox1.Checked = False Then
                On Error Resume Next
                For x = 0 To FileList2.Items.Count - 1
                    FileList2.SetItemChecked(x, False)
                Next
            End If
        End If
    End Sub

    Private Sub OptRenameFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptRenameFileToolStripMenuItem.Click
        ' Unlike the single-file rename handlers below, this one sets neither RenFiles nor
        ' RenFolders; it leaves the work to CheckForSelect2.
        CheckForSelect2()
    End Sub

    Private Sub RenameFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RenameFileToolStripMenuItem.Click
        ' Exactly one of RenFiles and RenFolders is True when FormRename opens.
        RenFiles = True
        RenFolders = False
        ' An empty FileList.Text means no file is selected, so a warning is shown instead of the
        ' rename dialog.
        If FileList.Text = "" Then
            MsgBox("За да се преименува файл, трябва да се избере файл от списъка!", MsgBoxStyle.Exclamation, "F&F Commander")
        Else
            FormRename.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Menu-bar twin of RenameFileToolStripMenuItem_Click, with the same flags and the same
    ''' selection check.
    ''' </summary>
    Private Sub OptOnceRenameToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptOnceRenameToolStripMenuItem.Click
        RenFiles = True
        RenFolders = False
        If FileList.Text = "" Then
            MsgBox("За да се преименува файл, трябва да се избере файл от списъка!", MsgBoxStyle.Exclamation, "F&F Commander")
        Else
            FormRename.ShowDialog()
        End If
    End Sub

    Private Sub OptRenameFolderToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptRenameFolderToolStripMenuItem.Click
        ' Folder rename sets the opposite flag pair from file rename, so FormRename works on the
        ' FolderList selection.
        RenFiles = False
        RenFolders = True
        If FolderList.Text = "" Then
            MsgBox("За да се преименува папка, трябва да се избере папка от списъка!", MsgBoxStyle.Exclamation, "F&F Commander")
        Else
            FormRename.ShowDialog()
        End If
    End Sub

    Private Sub DeleteFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteFileToolStripMenuItem.Click
        ' The context menu and the options menu both route to the same DeleteFile routine.
        DeleteFile()
    End Sub

    Private Sub OptDeleteFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptDeleteFileToolStripMenuItem.Click
        DeleteFile()
    End Sub

    Private Sub OptDeleteFolderToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptDeleteFolderToolStripMenuItem.Click
        ' Shares DeleteFolder with the context menu item further down.
        DeleteFolder()
    End Sub

    Private Sub ShowFileSizeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowFileSizeToolStripMenuItem.Click
        ' Same check as FileSizeToolStripMenuItem_Click: the size dialog appears only when
        ' FileSize has left a non-empty SizeFileFull.
        FileSize()
        If SizeFileFull = "" Then
        Else
            Form3.ShowDialog()
        End If
    End Sub

    Private Sub ShowFolderSizeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowFolderSizeToolStripMenuItem.Click
        DirSize()
    End Sub

    Private Sub RenameFolderToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RenameFolderToolStripMenuItem.Click
        ' Context-menu copy of OptRenameFolderToolStripMenuItem_Click, with the same flag pair and
        ' empty-selection warning.
        RenFiles = False
        RenFolders = True
        If FolderList.Text = "" Then
            MsgBox("За да се преименува папка, трябва да се избере папка от списъка!", MsgBoxStyle.Exclamation, "F&F Commander")
        Else
            FormRename.ShowDialog()
        End If
    End Sub

    Private Sub DeleteFolderToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteFolderToolStripMenuItem.Click
        DeleteFolder()
    End Sub

    ''' <summary>
    ''' Checks or unchecks every entry in FolderList2 to follow CheckBox2; an empty list is skipped,
    ''' and errors on single items are passed over.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        On Error Resume Next
        If FolderList2.Items.Count > 0 Then
            If CheckBox2.Checked = True Then
                On Error Resume Next
                For x = 0 To FolderList2.Items.Count - 1
                    FolderList2.SetItemChecked(x, True)
                Next
            End If
            If CheckBox2.Checked = False Then
                On Error Resume Next
                For x = 0 To FolderList2.Items.Count - 1
                    FolderList2.SetItemChecked(x, False)
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opening a file from either menu runs the same OpenAppFile routine as double-clicking in
    ''' FileList.
    ''' </summary>
    Private Sub OpenFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenFileToolStripMenuItem.Click
        OpenAppFile()
    End Sub

    Private Sub OptOpenFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptOpenFileToolStripMenuItem.Click
        OpenAppFile()
    End Sub
End Class
