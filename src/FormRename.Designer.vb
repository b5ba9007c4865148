<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRename
    Inherits System.Windows.Forms.Form

    'Форма overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Изисква се от Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'ЗАБЕЛЕЖКА: Следващата процедура се изисква от Windows Form Designer
    'Можете да я модифицирате, като използвате Windows Form Designer.  
    'Не я модифицирайте чрез използване на редактора на кодове.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblNowName = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtSetNewName = New System.Windows.Forms.TextBox()
        Me.lblExistingFile = New System.Windows.Forms.Label()
        Me.btnRename = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(19, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "----"
        '
        'lblNowName
        '
        Me.lblNowName.AutoSize = True
        Me.lblNowName.Location = New System.Drawing.Point(12, 31)
        Me.lblNowName.Name = "lblNowName"
        Me.lblNowName.Size = New System.Drawing.Size(16, 13)
        Me.lblNowName.TabIndex = 1
        Me.lblNowName.Text = "---"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 55)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(91, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Задай ново име:"
        '
        'txtSetNewName
        '
        Me.txtSetNewName.Location = New System.Drawing.Point(12, 71)
        Me.txtSetNewName.MaxLength = 200
        Me.txtSetNewName.Name = "txtSetNewName"
        Me.txtSetNewName.Size = New System.Drawing.Size(250, 20)
        Me.txtSetNewName.TabIndex = 3
        '
        'lblExistingFile
        '
        Me.lblExistingFile.AutoSize = True
        Me.lblExistingFile.ForeColor = System.Drawing.Color.Red
        Me.lblExistingFile.Location = New System.Drawing.Point(9, 94)
        Me.lblExistingFile.Name = "lblExistingFile"
        Me.lblExistingFile.Size = New System.Drawing.Size(19, 13)
        Me.lblExistingFile.TabIndex = 4
        Me.lblExistingFile.Text = "=="
        Me.lblExistingFile.Visible = False
        '
        'btnRename
        '
        Me.btnRename.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRename.Location = New System.Drawing.Point(12, 113)
        Me.btnRename.Name = "btnRename"
        Me.btnRename.Size = New System.Drawing.Size(130, 23)
        Me.btnRename.TabIndex = 5
        Me.btnRename.Text = "ПРЕИМЕНУВАЙ!"
        Me.btnRename.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(151, 113)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(111, 23)
        Me.btnCancel.TabIndex = 6
        Me.btnCancel.Text = "Отказ"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'FormRename
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(274, 148)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnRename)
        Me.Controls.Add(Me.lblExistingFile)
        Me.Controls.Add(Me.txtSetNewName)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lblNowName)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormRename"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Преименуване на файл..."
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblNowName As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtSetNewName As System.Windows.Forms.TextBox
    Friend WithEvents lblExistingFile As System.Windows.Forms.Label
    Friend WithEvents btnRename As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class
