''' <summary>
''' Shows the shared helpme text when the form loads; Button1 closes it.
''' </summary>
Public Class FormHelp

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub FormHelp_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        txtHelp.Text = helpme
    End Sub

End Class
