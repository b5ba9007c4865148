Public Class StartTests

    <Fact>
    Public Sub MainWindowOpensAndListsADrive()
        Run(Sub()
                Assert.True(F.Visible)
                Assert.Equal(26, F.FileTypeList.Items.Count)
                Assert.Equal(4, F.SizeOption.Items.Count)
                Assert.Contains("/", F.DriversList.Items.Cast(Of String)())
                F.DriversList.SelectedItem = "/"
                Assert.Equal(Directory.GetDirectories("/").Select(Function(d) Path.GetFileName(d)).OrderBy(Function(s) s), Items(F.FolderList))
            End Sub)
    End Sub
End Class
