''' <summary>
''' Lets the user pick a destination folder and start a copy. Choosing a drive resets the shared
''' path targetfNew to that drive, and each folder click appends to it before the list reloads. New
''' folders are made only when a name is typed. The copy button runs the file step, the folder step
''' or both, depending on the ForFiles and ForFolders flags.
''' </summary>
Public Class FormCopy

    Private Sub FormCopy_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Any error during the resets or while loading drives is skipped silently, so the form
        ' still opens.
        On Error Resume Next
        btnCopy.Enabled = True
        btnCancel.Enabled = True
        FolderList3.Enabled = True
        DriversList2.Enabled = True
        btnHome2.Enabled = True
        txtFolderName.Enabled = True
        btnNewFolder.Enabled = True

        txtTarget2.Text = ""
        FolderList3.Items.Clear()
        txtFolderName.Text = ""
        ' The path starts empty until a drive is picked, which also makes the home button do
        ' nothing.
        targetfNew = ""
        GetDrivers2()

    End Sub

    Private Sub DriversList2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles DriversList2.SelectedIndexChanged
        DrivePachHDD2 = DriversList2.Text
        ' Picking a drive discards any folder path built on an earlier drive.
        targetfNew = DrivePachHDD2
        LoadFilesList2()
    End Sub

    Private Sub FolderList3_MouseClick(sender As Object, e As MouseEventArgs) Handles FolderList3.MouseClick
        txtTarget2.Text = ""
        ' At the drive root no backslash is added, so a root like C:\ plus Data gives C:\Data, and
        ' a later click on Docs gives C:\Data\Docs.
        If targetfNew = DrivePachHDD2 Then
            targetfNew = targetfNew + FolderList3.Text
        Else
            targetfNew = targetfNew + "\" & FolderList3.Text
        End If
        LoadFilesList2()
    End Sub

    Private Sub btnNewFolder_Click(sender As Object, e As EventArgs) Handles btnNewFolder.Click
        If txtFolderName.Text <> "" Then
            MakeFolder()
        End If
        ' The box is cleared even when it was empty and no folder was made.
        txtFolderName.Text = ""
    End Sub

    Private Sub btnCopy_Click(sender As Object, e As EventArgs) Handles btnCopy.Click
        ' If both flags are true, files are handled before folders.
        If ForFiles = True Then
            GetSelectedFiles()
        End If
        If ForFolders = True Then
            GetSelectedFolders()
        End If
    End Sub

    ''' <summary>
    ''' Blocking these characters on each key press keeps typed names to characters Windows allows
    ''' in file names. Pasted text does not raise KeyPress and is not filtered.
    ''' </summary>
    Private Sub txtFolderName_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtFolderName.KeyPress
        If Asc(e.KeyChar) = 34 Then ' за кавичка (") 
            e.Handled = True ' Ignore keypress 
        End If

        If Asc(e.KeyChar) = 42 Then ' за звездичка (*) 
            e.Handled = True
        End If

        If Asc(e.KeyChar) = 47 Then ' за наклонена черта (/) 
            e.Handled = True
        End If

        If Asc(e.KeyChar) = 58 Then ' за двоеточие (:) 
            e.Handled = True
        End If

        If Asc(e.KeyChar) = 60 Then ' за <  
            e.Handled = True
        End If

        If Asc(e.KeyChar) = 62 Then ' за >  
            e.Handled = True
        End If

        If Asc(e.KeyChar) = 63 Then ' за въпросителен знак (?) 
            e.Handled = True
        End If

        If Asc(e.KeyChar) = 92 Then  ' за обратната наклонена черта (\) 
            e.Handled = True
        End If

        If Asc(e.KeyChar) = 124 Then ' за вертикала (|) 
            e.Handled = True
        End If
    End Sub

    Private Sub btnHome2_Click(sender As Object, e As EventArgs) Handles btnHome2.Click
        If targetfNew <> "" Then
            NavigationBack2()
        End If

    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
End Class
