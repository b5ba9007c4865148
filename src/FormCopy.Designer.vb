<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormCopy
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormCopy))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DriversList2 = New System.Windows.Forms.ComboBox()
        Me.txtTarget2 = New System.Windows.Forms.TextBox()
        Me.btnHome2 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.FolderList3 = New System.Windows.Forms.ListBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtFolderName = New System.Windows.Forms.TextBox()
        Me.btnNewFolder = New System.Windows.Forms.Button()
        Me.lblExistingFolder = New System.Windows.Forms.Label()
        Me.btnCopy = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(9, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(116, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Устройство (Storage):"
        '
        'DriversList2
        '
        Me.DriversList2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.DriversList2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.DriversList2.FormattingEnabled = True
        Me.DriversList2.Location = New System.Drawing.Point(134, 12)
        Me.DriversList2.Name = "DriversList2"
        Me.DriversList2.Size = New System.Drawing.Size(148, 21)
        Me.DriversList2.TabIndex = 1
        '
        'txtTarget2
        '
        Me.txtTarget2.BackColor = System.Drawing.SystemColors.Info
        Me.txtTarget2.Location = New System.Drawing.Point(12, 41)
        Me.txtTarget2.Name = "txtTarget2"
        Me.txtTarget2.ReadOnly = True
        Me.txtTarget2.Size = New System.Drawing.Size(210, 20)
        Me.txtTarget2.TabIndex = 2
        '
        'btnHome2
        '
        Me.btnHome2.BackColor = System.Drawing.Color.Yellow
        Me.btnHome2.Image = CType(resources.GetObject("btnHome2.Image"), System.Drawing.Image)
        Me.btnHome2.Location = New System.Drawing.Point(228, 39)
        Me.btnHome2.Name = "btnHome2"
        Me.btnHome2.Size = New System.Drawing.Size(54, 23)
        Me.btnHome2.TabIndex = 3
        Me.btnHome2.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(9, 64)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(284, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Избери папка, в която ще се копират изображенията:"
        '
        'FolderList3
        '
        Me.FolderList3.FormattingEnabled = True
        Me.FolderList3.Location = New System.Drawing.Point(12, 80)
        Me.FolderList3.Name = "FolderList3"
        Me.FolderList3.Size = New System.Drawing.Size(270, 199)
        Me.FolderList3.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(9, 282)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(108, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Създай нова папка:"
        '
        'txtFolderName
        '
        Me.txtFolderName.Location = New System.Drawing.Point(12, 298)
        Me.txtFolderName.MaxLength = 200
        Me.txtFolderName.Name = "txtFolderName"
        Me.txtFolderName.Size = New System.Drawing.Size(135, 20)
        Me.txtFolderName.TabIndex = 7
        '
        'btnNewFolder
        '
        Me.btnNewFolder.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNewFolder.Location = New System.Drawing.Point(152, 295)
        Me.btnNewFolder.Name = "btnNewFolder"
        Me.btnNewFolder.Size = New System.Drawing.Size(130, 23)
        Me.btnNewFolder.TabIndex = 8
        Me.btnNewFolder.Text = "Създай! и отвори"
        Me.btnNewFolder.UseVisualStyleBackColor = True
        '
        'lblExistingFolder
        '
        Me.lblExistingFolder.AutoSize = True
        Me.lblExistingFolder.ForeColor = System.Drawing.Color.Red
        Me.lblExistingFolder.Location = New System.Drawing.Point(12, 321)
        Me.lblExistingFolder.Name = "lblExistingFolder"
        Me.lblExistingFolder.Size = New System.Drawing.Size(261, 13)
        Me.lblExistingFolder.TabIndex = 9
        Me.lblExistingFolder.Text = "Съществува папка със същото име! Задай друго!"
        Me.lblExistingFolder.Visible = False
        '
        'btnCopy
        '
        Me.btnCopy.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCopy.Location = New System.Drawing.Point(12, 363)
        Me.btnCopy.Name = "btnCopy"
        Me.btnCopy.Size = New System.Drawing.Size(270, 23)
        Me.btnCopy.TabIndex = 10
        Me.btnCopy.Text = "КОПИРАЙ!"
        Me.btnCopy.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(12, 392)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(270, 23)
        Me.btnCancel.TabIndex = 11
        Me.btnCancel.Text = "Отказ"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'FormCopy
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(294, 427)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnCopy)
        Me.Controls.Add(Me.lblExistingFolder)
        Me.Controls.Add(Me.btnNewFolder)
        Me.Controls.Add(Me.txtFolderName)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.FolderList3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnHome2)
        Me.Controls.Add(Me.txtTarget2)
        Me.Controls.Add(Me.DriversList2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormCopy"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Избери папка ..."
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DriversList2 As System.Windows.Forms.ComboBox
    Friend WithEvents txtTarget2 As System.Windows.Forms.TextBox
    Friend WithEvents btnHome2 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents FolderList3 As System.Windows.Forms.ListBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtFolderName As System.Windows.Forms.TextBox
    Friend WithEvents btnNewFolder As System.Windows.Forms.Button
    Friend WithEvents lblExistingFolder As System.Windows.Forms.Label
    Friend WithEvents btnCopy As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class
