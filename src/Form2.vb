''' <summary>
''' Dialog that takes a report name, stores it in PutFileName, then calls savedata and closes;
''' Cancel only closes.
''' </summary>
Public Class Form2

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' An empty name is ignored silently, as in FormRename.
        If txtFileName.Text <> "" Then
            ' PutFileName is set before savedata runs, right after it.
            PutFileName = txtFileName.Text
            savedata()
            Me.Close()
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
End Class
