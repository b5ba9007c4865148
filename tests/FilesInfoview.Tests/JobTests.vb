''' <summary>
''' One test a job of the main window, driven through its menus, buttons and lists, with the real
''' dialogs answered while they are open.
''' </summary>
Public Class JobTests

    ''' <summary>
    ''' Reopens the main window from scratch and checks what its load fills in. The size options
    ''' must stay in this order because other tests pick them by index: 0 automatic, 1 KB, 3 GB.
    ''' </summary>
    <Fact>
    Public Sub StartFillsTheListsMakesTheReportFolderAndShowsTheDate()
        Run(Sub()
                ' Disposing the default instance makes My.Forms hand out a new Form1 on the next
                ' access, so Show runs the load code again on a fresh window.
                F.Dispose()
                F.Show()
                Assert.Equal(26, F.FileTypeList.Items.Count)
                Assert.Equal({"Авто формат", "KB", "MB", "GB"}, F.SizeOption.Items.Cast(Of String)())
                Assert.Contains("/", F.DriversList.Items.Cast(Of String)())
                ' The report folder is made relative to the current directory, which Ui.Start sets
                ' to Root, so it turns up among Root's subfolders.
                Assert.Contains(Path.Combine(Root, "C:\F&F_commander"), Directory.GetDirectories(Root))
                Assert.Equal(Date.Today.ToString("dd.MM.yyyy"), F.ToolDate1.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub ChoosingADriveListsItsRootAndItsSpace()
        Run(Sub()
                ' Clearing the selection first makes the next assignment a real change, so the
                ' drive handler runs even when "/" was already selected.
                F.DriversList.SelectedIndex = -1
                F.DriversList.SelectedItem = "/"
                ' The expected lists come from the real root, split into folders and files; Items
                ' and Entries both sort ordinally, so list order does not matter.
                Assert.Equal(Entries("/").Where(Function(n) Directory.Exists("/" & n)), Items(F.FolderList))
                Assert.Equal(Entries("/").Where(Function(n) File.Exists("/" & n)), Items(F.FileList))
                Assert.Equal(CStr(F.FolderList.Items.Count), F.Label1.Text)
                Assert.Equal(CStr(F.FileList.Items.Count), F.Label4.Text)
                Assert.Equal("Папки в /", F.Label01.Text)
                ' 1073741824 is 1024 cubed, so the total size in bytes divided by it gives
                ' gigabytes, formatted with two decimals.
                Assert.Equal(FormatNumber(New DriveInfo("/").TotalSize / 1073741824, 2) & " GB", F.LabelTotalSpace.Text)
                Assert.Matches("^[\d.,]+ % \( [\d.,]+ GB \)$", F.LabelUsedPercent.Text)
                Assert.True(F.ProgressBar1.Value > 0)
            End Sub)
    End Sub

    <Fact>
    Public Sub OpenAFolderAndGoBackUp()
        Run(Sub()
                ' Open builds a fresh folder under Root and walks into it; txtTarget holds "\"
                ' separators, which Slash turns into "/" before comparing.
                Dim dir = Open("a/b/", "a/x.txt", "c/")
                Assert.Equal(dir, Slash(F.txtTarget.Text))
                DoubleClick("a")
                Assert.Equal(dir & "/a", Slash(F.txtTarget.Text))
                Assert.Equal({"b"}, Items(F.FolderList))
                Assert.Equal({"x.txt"}, Items(F.FileList))
                ' btnHome goes one level up, from dir/a back to dir, not to the drive root.
                F.btnHome.PerformClick()
                Assert.Equal(dir, Slash(F.txtTarget.Text))
                Assert.Equal({"a", "c"}, Items(F.FolderList))
                Assert.Empty(F.FileList.Items)
            End Sub)
    End Sub

    <Fact>
    Public Sub ShowOneTypeRefreshAndRefreshTheDriveList()
        Run(Sub()
                Dim dir = Open("a.txt", "b.txt", "c.rtf")
                ' Picking a filter reloads the file list at once, and c.rtf is left out.
                F.FileTypeList.SelectedItem = "*.txt"
                Assert.Equal({"a.txt", "b.txt"}, Items(F.FileList))
                Assert.Equal("Файлове ( *.txt ) :", F.Label04.Text)
                ' A file written outside the program shows only after btnRefresh, and the refresh
                ' keeps the *.txt filter, giving 3 files.
                File.WriteAllText(Path.Combine(dir, "d.txt"), "d")
                F.btnRefresh.PerformClick()
                Assert.Equal({"a.txt", "b.txt", "d.txt"}, Items(F.FileList))
                Assert.Equal("3", F.Label4.Text)
                ' Once the list is emptied by hand, only the menu item can fill it again.
                F.DriversList.Items.Clear()
                F.RefreshDriversToolStripMenuItem.PerformClick()
                Assert.Contains("/", F.DriversList.Items.Cast(Of String)())
            End Sub)
    End Sub

    <Fact>
    Public Sub FolderSizeAutomaticAndInKilobytes()
        Run(Sub()
                Dim dir = Make("a/sub/", "b/shut/")
                ' x is 1048576 bytes and sub/y 2097152, so a holds 3145728 bytes counting its
                ' subfolder; in automatic mode that is 3145728 / 1048576 = 3.00 MB.
                Sized(Path.Combine(dir, "a", "x"), 1048576)
                Sized(Path.Combine(dir, "a", "sub", "y"), 2097152)
                Go(dir)
                F.FolderList.SelectedItem = "a"
                F.SizeOption.SelectedIndex = 0
                F.Button1.PerformClick()
                Assert.Equal(FormatNumber(3, 2) & " MB", F.Label5.Text)
                Assert.Equal(dir & "/a", Slash(F.Label05.Text))
                ' Index 1 forces KB: 3145728 / 1024 = 3072.00 KB, and the menu item gives the same
                ' result as Button1.
                F.SizeOption.SelectedIndex = 1
                F.ShowFolderSizeToolStripMenuItem.PerformClick()
                Assert.Equal(FormatNumber(3072, 2) & " KB", F.Label5.Text)
                ' A subfolder that cannot be read is reported, and the last size stays.
                chmod(Path.Combine(dir, "b", "shut"), 0)
                F.FolderList.SelectedItem = "b"
                ' Unprivileged is needed because root could otherwise read the locked folder;
                ' Messages then holds exactly one text, the error for shut.
                Unprivileged(Sub() F.Button1.PerformClick())
                Assert.Contains("shut", Assert.Single(Messages))
                Assert.Equal(FormatNumber(3072, 2) & " KB", F.Label5.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub FileSizeShowsInForm3()
        Run(Sub()
                Dim dir = Make("a.txt")
                Sized(Path.Combine(dir, "b.bin"), 2048)
                Go(dir)
                F.FileList.SelectedItem = "b.bin"
                Dim shown As String = Nothing
                ' The answer reads both labels while Form3 is still open and then presses its
                ' close button.
                Answer(Sub(w)
                           shown = DirectCast(w, Form3).LabelFileName.Text & " " & DirectCast(w, Form3).LabelFileSize.Text
                           Press("Затвори")(w)
                       End Sub)
                F.ShowFileSizeToolStripMenuItem.PerformClick()
                ' 2048 bytes / 1024 = 2.00 KB, after the file name and a space.
                Assert.Equal("b.bin " & FormatNumber(2, 2) & " KB", shown)
            End Sub)
    End Sub

    <Fact>
    Public Sub SearchFoldersAndFilesByPartOfTheName()
        Run(Sub()
                Open("alpha/", "beta/", "Alpha.txt", "gamma.txt", "beta.txt")
                ' SearchInDir matches folder names only: "ALP" finds alpha regardless of case,
                ' skips beta, and ignores the file Alpha.txt; ToolDate1 shows the count.
                F.SearchInDir.Checked = True
                F.txtSearch.Text = "ALP"
                F.btnFolderS.PerformClick()
                Assert.Equal({"alpha"}, Items(F.FolderList))
                Assert.Equal("Намерени : 1", F.ToolDate1.Text)
                ' With SearchInFile, "a.t" occurs in all three .txt names, Alpha.txt included, so
                ' 3 are found.
                F.SearchInFile.Checked = True
                F.txtSearch.Text = "a.t"
                F.btnFolderS.PerformClick()
                Assert.Equal({"Alpha.txt", "beta.txt", "gamma.txt"}, Items(F.FileList))
                Assert.Equal("Намерени : 3", F.ToolDate1.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub TickAndUntickAll()
        Run(Sub()
                Open("a.txt", "b.txt", "c/", "d/")
                ' CheckBox1 ticks every file and CheckBox2 every folder, each leaving the other
                ' list alone, and unticking clears both.
                F.CheckBox1.Checked = True
                Assert.Equal(2, F.FileList2.CheckedItems.Count)
                Assert.Empty(F.FolderList2.CheckedItems)
                F.CheckBox2.Checked = True
                Assert.Equal(2, F.FolderList2.CheckedItems.Count)
                F.CheckBox1.Checked = False
                F.CheckBox2.Checked = False
                Assert.Empty(F.FileList2.CheckedItems)
                Assert.Empty(F.FolderList2.CheckedItems)
            End Sub)
    End Sub

    <Fact>
    Public Sub CopyTickedFilesAndFoldersIntoAPickedFolder()
        Run(Sub()
                Dim dir = Open("a.txt", "b.txt", "c.txt", "d/x.txt", "e/", "to/", "more/")
                ' Each copy queues the folder pick in FormCopy and then OK for the summary message
                ' box before the menu item runs the copy.
                Tick(F.FileList2, "a.txt", "b.txt")
                Answer(CopyInto(dir & "/to"), Press("OK"))
                F.OptCopyFileToolStripMenuItem1.PerformClick()
                Tick(F.FolderList2, "d", "e")
                Answer(CopyInto(dir & "/to"), Press("OK"))
                ' Folder copy is recursive: d/x.txt arrives with its content.
                F.OptCopyFolderToolStripMenuItem1.PerformClick()
                Assert.Equal({"a.txt", "b.txt", "d", "e"}, Entries(dir & "/to"))
                Assert.Equal("d/x.txt", File.ReadAllText(dir & "/to/d/x.txt"))
                Assert.Equal(2, Messages.Count)
                Assert.StartsWith("2 файла са копирани в папка: ", Messages(0))
                Assert.StartsWith("2 папка/ите са копирани в папка: ", Messages(1))
                ' A file that cannot be read is reported and skipped, in a ticked folder too.
                Messages.Clear()
                chmod(dir & "/c.txt", 0)
                chmod(dir & "/d/x.txt", 0)
                Tick(F.FileList2, "a.txt", "c.txt")
                ' Only the folder pick is queued here, so Ui's timer closes the error and summary
                ' message boxes that follow and still records their texts.
                Answer(CopyInto(dir & "/more"))
                Unprivileged(Sub() F.OptCopyFileToolStripMenuItem1.PerformClick())
                Tick(F.FolderList2, "d", "e")
                Answer(CopyInto(dir & "/more"))
                Unprivileged(Sub() F.OptCopyFolderToolStripMenuItem1.PerformClick())
                Assert.Equal({"a.txt", "d", "e"}, Entries(dir & "/more"))
                ' Four texts: the error for c.txt, the file summary counting 1, one more from the
                ' folder copy, and the folder summary counting 1, even though both d and e now
                ' exist in more.
                Assert.Equal(4, Messages.Count)
                Assert.Contains("c.txt", Messages(0))
                Assert.StartsWith("1 файла са копирани в папка: ", Messages(1))
                Assert.StartsWith("1 папка/ите са копирани в папка: ", Messages(3))
            End Sub)
    End Sub

    <Fact>
    Public Sub RenameAFileThenAFolder()
        Run(Sub()
                Dim dir = Open("one.txt", "two.txt", "B/")
                F.FileList.SelectedItem = "one.txt"
                ' NewName types "uno" without an extension and the file becomes uno.txt, so the
                ' extension is kept.
                Answer(NewName("uno"))
                F.RenameFileToolStripMenuItem.PerformClick()
                F.FolderList.SelectedItem = "B"
                ' A file is selected too, showing that the folder rename acts only on the folder:
                ' B becomes X and two.txt stays.
                F.FileList.SelectedItem = "two.txt"
                Answer(NewName("X"))
                F.OptRenameFolderToolStripMenuItem.PerformClick()
                Assert.Equal({"X", "two.txt", "uno.txt"}, Entries(dir))
                Assert.Equal({"X"}, Items(F.FolderList))
                Assert.Equal({"two.txt", "uno.txt"}, Items(F.FileList))
                ' Neither rename shows a message box.
                Assert.Empty(Messages)
            End Sub)
    End Sub

    <Fact>
    Public Sub BatchRenameTickedFiles()
        Run(Sub()
                Dim dir = Open("a.txt", "b.txt", "c.jpg")
                Tick(F.FileList2, "a.txt", "c.jpg")
                ' The ticked names are read in the list's own order, because the new numbers
                ' follow that order.
                Dim ticked = F.FileList2.CheckedItems.Cast(Of String)().ToArray()
                Answer(Batch("Photo", 1, 0, 1))
                F.OptRenameFileToolStripMenuItem.PerformClick()
                ' With base Photo, start 1, position 0 and separator 1, the names come out as
                ' Photo-1 and Photo-2 with the old extensions; b.txt was not ticked and keeps its
                ' name.
                Dim expected = {"Photo-1" & Path.GetExtension(ticked(0)), "Photo-2" & Path.GetExtension(ticked(1)), "b.txt"}
                Assert.Equal(expected.OrderBy(Function(s) s, StringComparer.Ordinal), Entries(dir))
                Assert.Equal(expected.OrderBy(Function(s) s, StringComparer.Ordinal), Items(F.FileList))
                ' A typed "?" is dropped, and separator 8 gives a name that Windows takes too.
                Dim typed As New KeyPressEventArgs("?"c)
                ' Ticking all files brings a confirmation, answered Yes, and the FormMultipleR
                ' answer first sends a "?" key press to the name box.
                F.CheckBox1.Checked = True
                Answer(Press("Yes"),
                       Sub(w)
                           Raise(DirectCast(w, FormMultipleR).txtMainName, "OnKeyPress", typed)
                           Batch("Photo", 1, 0, 8)(w)
                       End Sub)
                F.OptRenameFileToolStripMenuItem.PerformClick()
                ' Handled is true because the name box refuses "?"; every file is renamed this
                ' time, so b.txt is gone.
                Assert.True(typed.Handled)
                Assert.DoesNotContain("b.txt", Entries(dir))
                Assert.All(Entries(dir), Sub(n) Assert.Equal(-1, n.IndexOfAny("""*:<>?\|".ToCharArray())))
            End Sub)
    End Sub

    <Fact>
    Public Sub DeleteAFileAndAFolderAfterYes()
        Run(Sub()
                Dim dir = Open("a.txt", "b.txt", "c/x.txt", "d/")
                F.FileList.SelectedItem = "a.txt"
                ' Each delete asks first, so Yes is queued before the menu click.
                Answer(Press("Yes"))
                F.OptDeleteFileToolStripMenuItem.PerformClick()
                F.FolderList.SelectedItem = "c"
                Answer(Press("Yes"))
                ' c holds x.txt, so the folder delete removes a folder that is not empty.
                F.DeleteFolderToolStripMenuItem.PerformClick()
                Assert.Equal({"b.txt", "d"}, Entries(dir))
                Assert.Equal({"b.txt"}, Items(F.FileList))
                Assert.Equal({"d"}, Items(F.FolderList))
                ' The two prompts are the only message boxes, and each names the selected item.
                Assert.Equal({"Да се изтрие ли файл a.txt", "Да се изтрие ли папка c"}, Messages)
            End Sub)
    End Sub

    <Fact>
    Public Sub SaveTheReportWithTheFolderSize()
        Run(Sub()
                ' b holds one 2048-byte file, which the report shows as 2.00 KB.
                Dim dir = Make("a.txt", "b/")
                Sized(Path.Combine(dir, "b", "x"), 2048)
                Go(dir)
                F.FolderList.SelectedItem = "b"
                F.SizeOption.SelectedIndex = 0
                ' The Form2 answer types the name, ticks CheckBox1 and saves, and OK then closes
                ' the confirmation; the report is expected to hold the size line.
                Answer(Sub(w)
                           DirectCast(w, Form2).txtFileName.Text = "report"
                           DirectCast(w, Form2).CheckBox1.Checked = True
                           DirectCast(w, Form2).btnSave.PerformClick()
                       End Sub, Press("OK"))
                F.SaveFileFolderList.PerformClick()
                Dim target = F.txtTarget.Text
                ' The file name is the typed name, two hyphens and today's date as dd-MM-yyyy,
                ' under the report folder in Root.
                Dim report = File.ReadAllText(Path.Combine(Root, "C:", "F&F_commander", "report--" & Date.Today.ToString("dd-MM-yyyy") & ".txt"))
                Assert.Contains("РАЗГЛЕЖДАНА ДИРЕКТОРИЯ (устройство) : " & target & vbNewLine, report)
                Assert.Contains("Размер на директория: " & target & " " & FormatNumber(2, 2) & " KB" & vbNewLine, report)
                Assert.Contains("ПАПКИ   [ " & target & " ] ......... 1" & vbNewLine, report)
                Assert.Contains("ФАЙЛОВЕ [ " & target & " ] ......... 1" & vbNewLine, report)
                ' The report ends with the folder list and then the file list; every line ends in
                ' vbNewLine except the last, which ends in Environment.NewLine.
                Assert.EndsWith(" = = = ПАПКИ = = = : " & vbNewLine & vbNewLine & "b" & vbNewLine & " = = = ФАЙЛОВЕ = = = : " & vbNewLine & vbNewLine & "a.txt" & Environment.NewLine, report)
                Assert.Equal({"Файла е записан в C:\F&F_commander  !"}, Messages)
            End Sub)
    End Sub

    <Fact>
    Public Sub OpenAFileWithItsProgramAndItsContainingFolder()
        Run(Sub()
                Dim dir = Make()
                ' run.exe is a real program that writes the file ran, and explorer is a shell
                ' script, put first on PATH, that writes its arguments to explorer.args.
                MakeExe(Path.Combine(dir, "run.exe"), Path.Combine(dir, "ran"))
                Dim explorer = Path.Combine(Make(), "explorer")
                File.WriteAllText(explorer, "#!/bin/sh" & vbLf & "printf '%s\n' ""$*"" > """ & explorer & ".args""" & vbLf)
                ' The script must be executable to run in place of explorer.
                Process.Start("chmod", "+x " & explorer).WaitForExit()
                Environment.SetEnvironmentVariable("PATH", Path.GetDirectoryName(explorer) & ":" & Environment.GetEnvironmentVariable("PATH"))
                Go(dir)
                F.FileList.SelectedItem = "run.exe"
                F.OptOpenFileToolStripMenuItem.PerformClick()
                F.OpenContainFolderToolStripMenuItem.PerformClick()
                Dim waited = Stopwatch.StartNew()
                ' Both programs run on their own, so the test polls every 100 ms for both files,
                ' for up to 20 seconds.
                While Not (File.Exists(Path.Combine(dir, "ran")) AndAlso File.Exists(explorer & ".args")) AndAlso waited.Elapsed.TotalSeconds < 20
                    Thread.Sleep(100)
                End While
                Assert.True(File.Exists(Path.Combine(dir, "ran")))
                ' The program asks explorer to select the file, with a "\" between the folder and
                ' the name.
                Assert.Equal("/select," & F.txtTarget.Text & "\run.exe", File.ReadAllText(explorer & ".args").Trim())
            End Sub)
    End Sub

    ''' <summary>Writes a .NET program that makes the marker file when it runs.</summary>
    Private Shared Sub MakeExe(file As String, marker As String)
        ' The assembly is defined in the file's folder, so Save later takes only the file name.
        Dim name As New AssemblyName(Path.GetFileNameWithoutExtension(file))
        Dim program = AppDomain.CurrentDomain.DefineDynamicAssembly(name, Emit.AssemblyBuilderAccess.Save, Path.GetDirectoryName(file))
        Dim holder = program.DefineDynamicModule(name.Name, Path.GetFileName(file)).DefineType("Program")
        Dim main = holder.DefineMethod("Main", MethodAttributes.Public Or MethodAttributes.Static, Nothing, Type.EmptyTypes)
        Dim il = main.GetILGenerator()
        ' Main pushes the marker path and the text "ran", then calls File.WriteAllText(path,
        ' contents).
        il.Emit(Emit.OpCodes.Ldstr, marker)
        il.Emit(Emit.OpCodes.Ldstr, "ran")
        il.Emit(Emit.OpCodes.Call, GetType(File).GetMethod("WriteAllText", {GetType(String), GetType(String)}))
        il.Emit(Emit.OpCodes.Ret)
        ' The type is baked before Save writes the assembly.
        holder.CreateType()
        ' ConsoleApplication marks the output as an executable whose entry point is Main.
        program.SetEntryPoint(main, Emit.PEFileKinds.ConsoleApplication)
        program.Save(Path.GetFileName(file))
    End Sub

    <Fact>
    Public Sub CopyThePathAndTheFileName()
        Run(Sub()
                Open("a.txt", "b.txt")
                F.CopyTargetToolStripMenuItem.PerformClick()
                ' This menu item puts the whole txtTarget text on the clipboard, while the next
                ' one copies only the selected file name.
                Assert.Equal(F.txtTarget.Text, Clipboard.GetText())
                F.FileList.SelectedItem = "b.txt"
                F.CopyNameToolStripMenuItem.PerformClick()
                Assert.Equal("b.txt", Clipboard.GetText())
            End Sub)
    End Sub

    <Fact>
    Public Sub HelpAboutAndExit()
        Run(Sub()
                Dim help As String = Nothing
                Answer(Sub(w)
                           ' The answer reads the help text while FormHelp is open, then presses
                           ' its close button.
                           help = DirectCast(w, FormHelp).txtHelp.Text
                           Press("Затвори")(w)
                       End Sub)
                F.HelpMenuToolStripMenuItem.PerformClick()
                Assert.StartsWith("1. Зареждане на папки от устройство", help)
                Answer(Press("OK"))
                ' The About box is answered with OK, and its text is recorded.
                F.AboutToolStripMenuItem.PerformClick()
                Assert.Equal({"Иван Георгиев - author@mail.example"}, Messages)
                ' F is kept in main because the My.Forms property returns a new Form1 once the old
                ' one is disposed, so only the kept reference can show the close.
                Dim main = F
                F.CloseWindowToolStripMenuItem.PerformClick()
                Assert.True(main.IsDisposed)
            End Sub)
    End Sub
End Class
