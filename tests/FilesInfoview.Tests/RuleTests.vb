''' <summary>
''' The rules, branches and error paths that the jobs rest on, each through the main window.
''' </summary>
Public Class RuleTests

    ''' <summary>
    ''' Automatic mode chooses the unit from the byte count: kb holds exactly 1048576 bytes and
    ''' shows 1024.00 KB, while mb holds 1048577 and shows 1.00 MB, so MB starts just above 1 MiB.
    ''' </summary>
    <Fact>
    Public Sub FolderSizeUnitEdgesForcedUnitAndTheRootMessage()
        Run(Sub()
                Dim dir = Make("kb/", "mb/")
                Sized(Path.Combine(dir, "kb", "x"), 1048576)
                Sized(Path.Combine(dir, "mb", "x"), 1048577)
                Go(dir)
                F.SizeOption.SelectedIndex = 0
                F.FolderList.SelectedItem = "kb"
                F.Button1.PerformClick()
                Assert.Equal(FormatNumber(1024, 2) & " KB", F.Label5.Text)
                F.FolderList.SelectedItem = "mb"
                F.Button1.PerformClick()
                Assert.Equal(FormatNumber(1, 2) & " MB", F.Label5.Text)
                ' Index 3 forces GB: 1048577 / 1073741824 is about 0.001, which rounds to 0.00 GB.
                F.SizeOption.SelectedIndex = 3
                F.Button1.PerformClick()
                Assert.Equal(FormatNumber(0, 2) & " GB", F.Label5.Text)
                ' Picking the drive again leaves no folder selected, so Button1 shows a message
                ' instead of a size.
                F.DriversList.SelectedIndex = -1
                F.DriversList.SelectedItem = "/"
                F.Button1.PerformClick()
                Assert.Equal({"Няма избрана папка за показване на размер!"}, Messages)
            End Sub)
    End Sub

    <Fact>
    Public Sub FileSizeInMegabytesAndTheNoFileMessage()
        Run(Sub()
                Dim dir = Make()
                ' 3145728 bytes is 3 × 1048576, shown as 3.00 MB.
                Sized(Path.Combine(dir, "big"), 3145728)
                Go(dir)
                F.FileList.SelectedItem = "big"
                Dim shown As String = Nothing
                ' This answer closes Form3 itself instead of pressing its button.
                Answer(Sub(w)
                           shown = DirectCast(w, Form3).LabelFileSize.Text
                           w.Close()
                       End Sub)
                ' FileSizeToolStripMenuItem opens the same Form3 as ShowFileSizeToolStripMenuItem.
                F.FileSizeToolStripMenuItem.PerformClick()
                Assert.Equal(FormatNumber(3, 2) & " MB", shown)
                ' With no file selected, the menu shows only a message box.
                F.FileList.SelectedIndex = -1
                F.ShowFileSizeToolStripMenuItem.PerformClick()
                Assert.Equal({"Няма избран файл !"}, Messages)
            End Sub)
    End Sub

    <Fact>
    Public Sub CopyOntoExistingNamesAndWithNothingTicked()
        Run(Sub()
                Dim dir = Open("a.txt", "d/x.txt")
                ' With nothing ticked, both copy menus show only a message.
                F.OptCopyFileToolStripMenuItem1.PerformClick()
                F.OptCopyFolderToolStripMenuItem1.PerformClick()
                Assert.Equal(2, Messages.Count)
                Assert.StartsWith("Няма избрани файлове!", Messages(0))
                Assert.StartsWith("Няма избрани папки!", Messages(1))
                ' Copying into the source folder clashes with each name, so every round adds a
                ' CopyOf prefix with the next number: round 1 gives CopyOf(1), round 2 CopyOf(2).
                For copy = 1 To 2
                    Tick(F.FileList2, "a.txt")
                    Answer(CopyInto(dir), Press("OK"))
                    F.OptCopyFileToolStripMenuItem1.PerformClick()
                    Tick(F.FolderList2, "d")
                    Answer(CopyInto(dir), Press("OK"))
                    F.OptCopyFolderToolStripMenuItem1.PerformClick()
                Next
                ' Entries sorts ordinally, so the CopyOf names, which start with upper case, come
                ' before a.txt and d.
                Assert.Equal({"CopyOf(1)a.txt", "CopyOf(1)d", "CopyOf(2)a.txt", "CopyOf(2)d", "a.txt", "d"}, Entries(dir))
                ' Folder copies stay recursive under the new name.
                Assert.Equal("d/x.txt", File.ReadAllText(dir & "/CopyOf(2)d/x.txt"))
            End Sub)
    End Sub

    <Fact>
    Public Sub CopyDialogNewFolderItsClashAndBack()
        Run(Sub()
                Dim dir = Open("a.txt")
                Tick(F.FileList2, "a.txt")
                Dim made As String = Nothing, back As String = Nothing, clash As Boolean
                ' Inside FormCopy the answer browses to dir and makes folder new, which the dialog
                ' then enters. It goes one level up with btnHome2 and asks for new again, which
                ' shows lblExistingFolder instead, then clicks into new and copies there.
                Answer(Sub(w)
                           Dim copy = DirectCast(w, FormCopy)
                           Browse(copy, dir)
                           copy.txtFolderName.Text = "new"
                           copy.btnNewFolder.PerformClick()
                           made = Slash(copy.txtTarget2.Text)
                           copy.btnHome2.PerformClick()
                           back = Slash(copy.txtTarget2.Text)
                           copy.txtFolderName.Text = "new"
                           copy.btnNewFolder.PerformClick()
                           clash = copy.lblExistingFolder.Visible
                           Click(copy.FolderList3, "new")
                           copy.btnCopy.PerformClick()
                       End Sub, Press("OK"))
                F.OptCopyFileToolStripMenuItem1.PerformClick()
                Assert.Equal(dir & "/new", made)
                Assert.Equal(dir, back)
                Assert.True(clash)
                Assert.Equal({"a.txt"}, Entries(dir & "/new"))
            End Sub)
    End Sub

    <Fact>
    Public Sub BatchRenameIndexLeftSeparatorAndClashes()
        Run(Sub()
                ' The names 5_Pic.txt and NewRenamed(1)5_Pic.txt are taken in advance.
                Dim dir = Open("a.txt", "b.txt", "5_Pic.txt", "NewRenamed(1)5_Pic.txt")
                Tick(F.FileList2, "a.txt", "b.txt")
                ' Start 5, position 1 and separator 6 put the number before the name with "_"
                ' between, giving 5_Pic.txt and 6_Pic.txt. The file meant for 5_Pic.txt finds that
                ' name and NewRenamed(1)5_Pic.txt both taken, so it becomes
                ' NewRenamed(2)5_Pic.txt.
                Answer(Batch("Pic", 5, 1, 6))
                F.OptRenameFileToolStripMenuItem.PerformClick()
                Assert.Equal({"5_Pic.txt", "6_Pic.txt", "NewRenamed(1)5_Pic.txt", "NewRenamed(2)5_Pic.txt"}, Entries(dir))
            End Sub)
    End Sub

    <Fact>
    Public Sub BatchRenameMessagesAndConfirmation()
        Run(Sub()
                Dim dir = Open("a.txt", "b.txt")
                Tick(F.FileList2, "a.txt")
                ' With one file ticked, the menu only shows a message asking for at least two.
                F.OptRenameFileToolStripMenuItem.PerformClick()
                Tick(F.FileList2, "b.txt")
                ' Set Names with an empty base name shows a message box while FormMultipleR is
                ' still open; Ui's timer keeps ticking in that modal loop and hands it the queued
                ' OK, after which the answer closes the dialog.
                Answer(Sub(w)
                           DirectCast(w, FormMultipleR).btnSetNames.PerformClick()
                           w.Close()
                       End Sub, Press("OK"))
                F.OptRenameFileToolStripMenuItem.PerformClick()
                ' Ticking all files asks for confirmation, and No cancels, so after all three
                ' paths both files keep their names.
                F.CheckBox1.Checked = True
                Answer(Press("No"))
                F.OptRenameFileToolStripMenuItem.PerformClick()
                Assert.Equal(3, Messages.Count)
                Assert.StartsWith("Няма избрани файлове или не са избрани минимум 2 файла", Messages(0))
                Assert.Equal("Няма зададено име!", Messages(1))
                Assert.StartsWith("Избрани са всички файлове!", Messages(2))
                Assert.Equal({"a.txt", "b.txt"}, Entries(dir))
            End Sub)
    End Sub

    <Fact>
    Public Sub RenameClashAndNoSelection()
        Run(Sub()
                Dim dir = Open("a.txt", "b.txt", "C/", "D/")
                F.FileList.SelectedItem = "a.txt"
                Dim fileClash As String = Nothing, folderClash As String = Nothing
                Answer(Sub(w)
                           ' "b" for a.txt clashes with b.txt, so the extension is added before
                           ' the check; the answer reads the warning label and cancels.
                           NewName("b")(w)
                           fileClash = If(DirectCast(w, FormRename).lblExistingFile.Visible, DirectCast(w, FormRename).lblExistingFile.Text, "")
                           Press("Отказ")(w)
                       End Sub)
                F.OptOnceRenameToolStripMenuItem.PerformClick()
                F.FolderList.SelectedItem = "C"
                Answer(Sub(w)
                           ' The folder case uses the same label, with folder wording.
                           NewName("D")(w)
                           folderClash = If(DirectCast(w, FormRename).lblExistingFile.Visible, DirectCast(w, FormRename).lblExistingFile.Text, "")
                           Press("Отказ")(w)
                       End Sub)
                F.RenameFolderToolStripMenuItem.PerformClick()
                Assert.Equal("Има файл със същото име! Задай друго име!", fileClash)
                Assert.Equal("Има папка със същото име! Задай друго име!", folderClash)
                Assert.Equal({"C", "D", "a.txt", "b.txt"}, Entries(dir))
                ' Clearing both selections makes each rename menu show its own message.
                F.FileList.SelectedIndex = -1
                F.FolderList.SelectedIndex = -1
                F.RenameFileToolStripMenuItem.PerformClick()
                F.OptRenameFolderToolStripMenuItem.PerformClick()
                Assert.Equal({"За да се преименува файл, трябва да се избере файл от списъка!", "За да се преименува папка, трябва да се избере папка от списъка!"}, Messages)
            End Sub)
    End Sub

    <Fact>
    Public Sub DeleteAnsweredNoAndWithNothingSelected()
        Run(Sub()
                Dim dir = Open("a.txt", "c/")
                F.FileList.SelectedItem = "a.txt"
                Answer(Press("No"))
                ' Both pairs of delete menu items are used, the plain ones here and the Opt ones,
                ' with the same prompts, and No leaves both entries in place.
                F.DeleteFileToolStripMenuItem.PerformClick()
                F.FolderList.SelectedItem = "c"
                Answer(Press("No"))
                F.OptDeleteFolderToolStripMenuItem.PerformClick()
                Assert.Equal({"a.txt", "c"}, Entries(dir))
                F.FileList.SelectedIndex = -1
                F.FolderList.SelectedIndex = -1
                F.OptDeleteFileToolStripMenuItem.PerformClick()
                F.DeleteFolderToolStripMenuItem.PerformClick()
                ' The prompts come first, then one message for each empty selection.
                Assert.Equal({"Да се изтрие ли файл a.txt", "Да се изтрие ли папка c", "Няма избран файл от списъчното поле!", "Няма избрана папка от списъчното поле!"}, Messages)
            End Sub)
    End Sub

    <Fact>
    Public Sub SearchColoursAndTheEmptyQuery()
        Run(Sub()
                Open("alpha.txt", "beta.txt")
                F.SearchInFile.Checked = True
                F.txtSearch.Text = "zzz"
                ' No match empties the file list, turns the search box Tomato and shows a count of
                ' 0.
                F.btnFolderS.PerformClick()
                Assert.Empty(F.FileList.Items)
                Assert.Equal(Color.Tomato, F.txtSearch.BackColor)
                Assert.Equal("Намерени : 0", F.ToolDate1.Text)
                ' A match restores White on Black.
                F.txtSearch.Text = "eta"
                F.btnFolderS.PerformClick()
                Assert.Equal({"beta.txt"}, Items(F.FileList))
                Assert.Equal(Color.White, F.txtSearch.BackColor)
                Assert.Equal(Color.Black, F.txtSearch.ForeColor)
                ' An empty query leaves the last result, beta.txt, in the list.
                F.txtSearch.Text = ""
                F.btnFolderS.PerformClick()
                Assert.Equal({"beta.txt"}, Items(F.FileList))
            End Sub)
    End Sub

    <Fact>
    Public Sub DateAndTimeParts()
        Run(Sub()
                ' The times taken before and after bracket the calls, so actualtime may hold
                ' either minute if a minute boundary passes in between.
                Dim before = Date.Now
                DateTimeSet()
                DateTimeSet2()
                Dim after = Date.Now
                Assert.Contains(actualtime, {before.ToString("dd.MM.yyyy HH:mm"), after.ToString("dd.MM.yyyy HH:mm")})
                ' dateget uses dots and dateget2 hyphens, the latter matching the date in report
                ' file names.
                Assert.Equal(after.ToString("dd.MM.yyyy"), dateget)
                Assert.Equal(after.ToString("dd-MM-yyyy"), dateget2)
            End Sub)
    End Sub
End Class
