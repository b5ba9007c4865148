''' <summary>
''' Dialog for renaming the item selected in Form1. On load it reads the RenFiles and RenFolders
''' flags to choose the captions, and copies the current name from Form1's FileList or FolderList.
''' Keystrokes in the new-name box are filtered, and the rename button calls RenameFile or
''' RenameFolder for whichever flag is set.
''' </summary>
Public Class FormRename

    Private Sub FormRename_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The two flag checks are independent, so if both flags were true the folder block runs
        ' second and its texts win.
        If RenFiles = True Then
            Label1.Text = "Текущо име на файл:"
            lblNowName.Text = Form1.FileList.Text
            ' The warning text is set here, but the designer keeps the label hidden.
            lblExistingFile.Text = "Има файл със същото име! Задай друго име!"
        End If

        If RenFolders = True Then
            Label1.Text = "Текущо име на папка:"
            lblNowName.Text = Form1.FolderList.Text
            lblExistingFile.Text = "Има папка със същото име! Задай друго име!"
        End If

        ' The box is cleared on each load, so any earlier text in it is dropped.
        txtSetNewName.Text = ""

    End Sub

    ''' <summary>
    ''' Same filter as FormMultipleR: setting Handled drops the typed character.
    ''' </summary>
    Private Sub txtSetNewName_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSetNewName.KeyPress
        'NO " * / : < > ? \ |
        If Asc(e.KeyChar) = 34 Then
            e.Handled = True
        End If
        If Asc(e.KeyChar) = 42 Then
            e.Handled = True
        End If
        If Asc(e.KeyChar) = 47 Then
            e.Handled = True
        End If
        If Asc(e.KeyChar) = 58 Then
            e.Handled = True
        End If
        If Asc(e.KeyChar) = 60 Then
            e.Handled = True
        End If
        If Asc(e.KeyChar) = 62 Then
            e.Handled = True
        End If
        If Asc(e.KeyChar) = 63 Then
            e.Handled = True
        End If
        If Asc(e.KeyChar) = 92 Then
            e.Handled = True
        End If
        ' Any other key, including control keys such as Backspace, passes through unchanged.
        If Asc(e.KeyChar) = 124 Then
            e.Handled = True
        End If
    End Sub

    Private Sub btnRename_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRename.Click

        ' An empty name is ignored silently, with no message.
        If txtSetNewName.Text <> "" Then
            ' Both checks run in turn, so with both flags set a file rename and then a folder
            ' rename are attempted.
            If RenFiles = True Then
                RenameFile()
            End If
            If RenFolders = True Then
                RenameFolder()
            End If
        Else
            Return
        End If

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
End Class
