''' <summary>
''' Dialog that gathers bulk-rename settings: a base name, a starting index, the side the index goes
''' on and a separator. Load resets and re-enables every input and refills both lists. The Set Names
''' button then locks the inputs and calls MultipleRename. A key filter keeps characters that
''' Windows forbids in file names out of the typed name.
''' </summary>
Public Class FormMultipleR

    Private Sub FormMultipleR_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Any failing step is skipped silently, so setup carries on with whatever did work.
        On Error Resume Next
        comboPositionI.Enabled = True
        comboSeprationI.Enabled = True
        txtMainName.Enabled = True
        txtIndexStartAt.Enabled = True

        ' Clearing first stops a repeated load from adding each entry twice.
        comboPositionI.Items.Clear()
        comboSeprationI.Items.Clear()
        txtMainName.Text = ""
        txtIndexStartAt.Value = 0

        comboPositionI.Items.Add("Вдясно")
        comboPositionI.Items.Add("Вляво")
        ' Entry 0 is "right", so the index defaults to the right of the name.
        comboPositionI.SelectedIndex = 0

        comboSeprationI.Items.Add("Без разделител")
        comboSeprationI.Items.Add("-")
        comboSeprationI.Items.Add("--")
        comboSeprationI.Items.Add("+")
        comboSeprationI.Items.Add("++")
        comboSeprationI.Items.Add("=")
        comboSeprationI.Items.Add("_")
        comboSeprationI.Items.Add("%")
        comboSeprationI.Items.Add("#")
        comboSeprationI.Items.Add("@")
        comboSeprationI.Items.Add("~")
        comboSeprationI.Items.Add("$")
        ' Entry 0 means "no separator", so index 1 makes "-" the default.
        comboSeprationI.SelectedIndex = 1
    End Sub

    Private Sub btnSetNames_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetNames.Click
        ' A blank name stops here with the inputs still enabled. Once MultipleRename is called,
        ' only Load in this class enables them again.
        If txtMainName.Text <> "" Then
            txtMainName.Enabled = False
            txtIndexStartAt.Enabled = False
            comboPositionI.Enabled = False
            comboSeprationI.Enabled = False
            MultipleRename()
        Else
            MsgBox("Няма зададено име!", MsgBoxStyle.Exclamation, "PicsCopyManager")
            Return
        End If
    End Sub

    Private Sub txtMainName_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMainName.KeyPress
        'NO " * / : < > ? \ |
        If Asc(e.KeyChar) = 34 Then
            ' Setting Handled throws away the keystroke, so these characters never reach the text
            ' box.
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
        If Asc(e.KeyChar) = 124 Then
            e.Handled = True
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Closing the dialog discards the chosen settings without calling MultipleRename.
        Me.Close()
    End Sub
End Class
