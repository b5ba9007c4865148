<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.DriversList = New System.Windows.Forms.ComboBox()
        Me.FileList = New System.Windows.Forms.ListBox()
        Me.FileTypeList = New System.Windows.Forms.ComboBox()
        Me.FolderList = New System.Windows.Forms.ListBox()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolDate1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.LabelFolders = New System.Windows.Forms.Label()
        Me.LabelShow = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.SizeOption = New System.Windows.Forms.ComboBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label05 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.SaveFileFolderList = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label01 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LabelT = New System.Windows.Forms.Label()
        Me.Label04 = New System.Windows.Forms.Label()
        Me.Label02 = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.MainMenuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RefreshDriversToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveInfomenuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.CloseWindowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditMenuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenContainFolderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowFileSizeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptOpenFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyTargetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyNameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.OptCopyFileToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptCopyFolderToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.OptOnceRenameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptRenameFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptRenameFolderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.OptDeleteFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptDeleteFolderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpMenuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LabelFiles = New System.Windows.Forms.Label()
        Me.txtSearch = New System.Windows.Forms.TextBox()
        Me.btnFolderS = New System.Windows.Forms.Button()
        Me.txtTarget = New System.Windows.Forms.TextBox()
        Me.btnHome = New System.Windows.Forms.Button()
        Me.LabelHdd = New System.Windows.Forms.Label()
        Me.HideDirList = New System.Windows.Forms.ListBox()
        Me.HideFileList = New System.Windows.Forms.ListBox()
        Me.SearchInDir = New System.Windows.Forms.RadioButton()
        Me.SearchInFile = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.LabelTotalSpace = New System.Windows.Forms.Label()
        Me.LabelTotalHdd = New System.Windows.Forms.Label()
        Me.LabelFreePercent = New System.Windows.Forms.Label()
        Me.LabelFreeSpace = New System.Windows.Forms.Label()
        Me.LabelUsedPercent = New System.Windows.Forms.Label()
        Me.LabelUsedSpace = New System.Windows.Forms.Label()
        Me.LabelStorageName = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.OpenContainFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FileSizeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.OpenFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.RenameFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.DeleteFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.FileList2 = New System.Windows.Forms.CheckedListBox()
        Me.TabControl2 = New System.Windows.Forms.TabControl()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.FolderList2 = New System.Windows.Forms.CheckedListBox()
        Me.btnRefresh = New System.Windows.Forms.Button()
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ShowFolderSizeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.RenameFolderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.DeleteFolderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.ContextMenuStrip2.SuspendLayout()
        Me.SuspendLayout()
        '
        'DriversList
        '
        Me.DriversList.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.DriversList.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.DriversList.FormattingEnabled = True
        Me.DriversList.Location = New System.Drawing.Point(97, 37)
        Me.DriversList.Name = "DriversList"
        Me.DriversList.Size = New System.Drawing.Size(87, 21)
        Me.DriversList.TabIndex = 1
        '
        'FileList
        '
        Me.FileList.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FileList.FormattingEnabled = True
        Me.FileList.HorizontalScrollbar = True
        Me.FileList.Location = New System.Drawing.Point(6, 6)
        Me.FileList.Name = "FileList"
        Me.FileList.ScrollAlwaysVisible = True
        Me.FileList.Size = New System.Drawing.Size(225, 290)
        Me.FileList.TabIndex = 0
        '
        'FileTypeList
        '
        Me.FileTypeList.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.FileTypeList.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.FileTypeList.FormattingEnabled = True
        Me.FileTypeList.Location = New System.Drawing.Point(380, 37)
        Me.FileTypeList.Name = "FileTypeList"
        Me.FileTypeList.Size = New System.Drawing.Size(135, 21)
        Me.FileTypeList.TabIndex = 3
        '
        'FolderList
        '
        Me.FolderList.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FolderList.FormattingEnabled = True
        Me.FolderList.HorizontalScrollbar = True
        Me.FolderList.Location = New System.Drawing.Point(6, 7)
        Me.FolderList.Name = "FolderList"
        Me.FolderList.ScrollAlwaysVisible = True
        Me.FolderList.Size = New System.Drawing.Size(228, 290)
        Me.FolderList.TabIndex = 0
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolDate1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 486)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(740, 22)
        Me.StatusStrip1.TabIndex = 4
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolDate1
        '
        Me.ToolDate1.Name = "ToolDate1"
        Me.ToolDate1.Size = New System.Drawing.Size(27, 17)
        Me.ToolDate1.Text = "----"
        '
        'LabelFolders
        '
        Me.LabelFolders.AutoSize = True
        Me.LabelFolders.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelFolders.Location = New System.Drawing.Point(12, 88)
        Me.LabelFolders.Name = "LabelFolders"
        Me.LabelFolders.Size = New System.Drawing.Size(241, 16)
        Me.LabelFolders.TabIndex = 7
        Me.LabelFolders.Text = "Папки (отваряне с двукратен клик):"
        '
        'LabelShow
        '
        Me.LabelShow.AutoSize = True
        Me.LabelShow.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelShow.Location = New System.Drawing.Point(230, 41)
        Me.LabelShow.Name = "LabelShow"
        Me.LabelShow.Size = New System.Drawing.Size(144, 16)
        Me.LabelShow.TabIndex = 2
        Me.LabelShow.Text = "Покажи файлов тип :"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.SizeOption)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label05)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.SaveFileFolderList)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label01)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.LabelT)
        Me.GroupBox1.Controls.Add(Me.Label04)
        Me.GroupBox1.Controls.Add(Me.Label02)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(522, 37)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(210, 291)
        Me.GroupBox1.TabIndex = 33
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Статус Папки и Файлове :"
        '
        'SizeOption
        '
        Me.SizeOption.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SizeOption.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.SizeOption.FormattingEnabled = True
        Me.SizeOption.Location = New System.Drawing.Point(10, 201)
        Me.SizeOption.Name = "SizeOption"
        Me.SizeOption.Size = New System.Drawing.Size(194, 24)
        Me.SizeOption.TabIndex = 21
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(10, 231)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(194, 23)
        Me.Button1.TabIndex = 22
        Me.Button1.Text = "Покажи размер на папка"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Green
        Me.Label5.Location = New System.Drawing.Point(6, 180)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(12, 16)
        Me.Label5.TabIndex = 42
        Me.Label5.Text = "-"
        '
        'Label05
        '
        Me.Label05.AutoSize = True
        Me.Label05.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label05.ForeColor = System.Drawing.Color.Green
        Me.Label05.Location = New System.Drawing.Point(6, 155)
        Me.Label05.Name = "Label05"
        Me.Label05.Size = New System.Drawing.Size(12, 16)
        Me.Label05.TabIndex = 41
        Me.Label05.Text = "-"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(155, 100)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(14, 20)
        Me.Label4.TabIndex = 40
        Me.Label4.Text = "-"
        '
        'SaveFileFolderList
        '
        Me.SaveFileFolderList.BackColor = System.Drawing.Color.White
        Me.SaveFileFolderList.Image = CType(resources.GetObject("SaveFileFolderList.Image"), System.Drawing.Image)
        Me.SaveFileFolderList.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SaveFileFolderList.Location = New System.Drawing.Point(9, 260)
        Me.SaveFileFolderList.Name = "SaveFileFolderList"
        Me.SaveFileFolderList.Size = New System.Drawing.Size(195, 25)
        Me.SaveFileFolderList.TabIndex = 23
        Me.SaveFileFolderList.Text = "Запиши Dir и File лист"
        Me.SaveFileFolderList.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(155, 45)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(14, 20)
        Me.Label1.TabIndex = 35
        Me.Label1.Text = "-"
        '
        'Label01
        '
        Me.Label01.AutoSize = True
        Me.Label01.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label01.ForeColor = System.Drawing.Color.Blue
        Me.Label01.Location = New System.Drawing.Point(6, 45)
        Me.Label01.Name = "Label01"
        Me.Label01.Size = New System.Drawing.Size(14, 20)
        Me.Label01.TabIndex = 34
        Me.Label01.Text = "-"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(155, 80)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(14, 20)
        Me.Label2.TabIndex = 38
        Me.Label2.Text = "-"
        '
        'LabelT
        '
        Me.LabelT.AutoSize = True
        Me.LabelT.Location = New System.Drawing.Point(7, 60)
        Me.LabelT.Name = "LabelT"
        Me.LabelT.Size = New System.Drawing.Size(52, 16)
        Me.LabelT.TabIndex = 36
        Me.LabelT.Text = "-----------"
        '
        'Label04
        '
        Me.Label04.AutoSize = True
        Me.Label04.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label04.Location = New System.Drawing.Point(6, 100)
        Me.Label04.Name = "Label04"
        Me.Label04.Size = New System.Drawing.Size(14, 20)
        Me.Label04.TabIndex = 39
        Me.Label04.Text = "-"
        '
        'Label02
        '
        Me.Label02.AutoSize = True
        Me.Label02.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label02.ForeColor = System.Drawing.Color.Red
        Me.Label02.Location = New System.Drawing.Point(6, 80)
        Me.Label02.Name = "Label02"
        Me.Label02.Size = New System.Drawing.Size(64, 20)
        Me.Label02.TabIndex = 37
        Me.Label02.Text = "Папки :"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MainMenuToolStripMenuItem, Me.EditMenuToolStripMenuItem, Me.HelpMenuToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(740, 24)
        Me.MenuStrip1.TabIndex = 9
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'MainMenuToolStripMenuItem
        '
        Me.MainMenuToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RefreshDriversToolStripMenuItem, Me.SaveInfomenuToolStripMenuItem, Me.ToolStripSeparator1, Me.AboutToolStripMenuItem, Me.ToolStripSeparator2, Me.CloseWindowToolStripMenuItem})
        Me.MainMenuToolStripMenuItem.Name = "MainMenuToolStripMenuItem"
        Me.MainMenuToolStripMenuItem.Size = New System.Drawing.Size(48, 20)
        Me.MainMenuToolStripMenuItem.Text = "Файл"
        '
        'RefreshDriversToolStripMenuItem
        '
        Me.RefreshDriversToolStripMenuItem.Image = CType(resources.GetObject("RefreshDriversToolStripMenuItem.Image"), System.Drawing.Image)
        Me.RefreshDriversToolStripMenuItem.Name = "RefreshDriversToolStripMenuItem"
        Me.RefreshDriversToolStripMenuItem.Size = New System.Drawing.Size(242, 22)
        Me.RefreshDriversToolStripMenuItem.Text = "Опресни списък у-ва (Storage)"
        '
        'SaveInfomenuToolStripMenuItem
        '
        Me.SaveInfomenuToolStripMenuItem.Image = CType(resources.GetObject("SaveInfomenuToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SaveInfomenuToolStripMenuItem.Name = "SaveInfomenuToolStripMenuItem"
        Me.SaveInfomenuToolStripMenuItem.Size = New System.Drawing.Size(242, 22)
        Me.SaveInfomenuToolStripMenuItem.Text = "Запиши Dir и File лист"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(239, 6)
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(242, 22)
        Me.AboutToolStripMenuItem.Text = "За програмата ..."
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(239, 6)
        '
        'CloseWindowToolStripMenuItem
        '
        Me.CloseWindowToolStripMenuItem.Name = "CloseWindowToolStripMenuItem"
        Me.CloseWindowToolStripMenuItem.Size = New System.Drawing.Size(242, 22)
        Me.CloseWindowToolStripMenuItem.Text = "Изход"
        '
        'EditMenuToolStripMenuItem
        '
        Me.EditMenuToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenContainFolderToolStripMenuItem, Me.ShowFileSizeToolStripMenuItem, Me.OptOpenFileToolStripMenuItem, Me.CopyTargetToolStripMenuItem, Me.CopyNameToolStripMenuItem, Me.ToolStripSeparator3, Me.OptCopyFileToolStripMenuItem1, Me.OptCopyFolderToolStripMenuItem1, Me.ToolStripSeparator4, Me.OptOnceRenameToolStripMenuItem, Me.OptRenameFileToolStripMenuItem, Me.OptRenameFolderToolStripMenuItem, Me.ToolStripSeparator5, Me.OptDeleteFileToolStripMenuItem, Me.OptDeleteFolderToolStripMenuItem})
        Me.EditMenuToolStripMenuItem.Name = "EditMenuToolStripMenuItem"
        Me.EditMenuToolStripMenuItem.Size = New System.Drawing.Size(64, 20)
        Me.EditMenuToolStripMenuItem.Text = "ОПЦИИ"
        '
        'OpenContainFolderToolStripMenuItem
        '
        Me.OpenContainFolderToolStripMenuItem.Name = "OpenContainFolderToolStripMenuItem"
        Me.OpenContainFolderToolStripMenuItem.Size = New System.Drawing.Size(336, 22)
        Me.OpenContainFolderToolStripMenuItem.Text = "Отвори съдържаща папка на файл"
        '
        'ShowFileSizeToolStripMenuItem
        '
        Me.ShowFileSizeToolStripMenuItem.Name = "ShowFileSizeToolStripMenuItem"
        Me.ShowFileSizeToolStripMenuItem.Size = New System.Drawing.Size(336, 22)
        Me.ShowFileSizeToolStripMenuItem.Text = "Покажи размер на файл"
        '
        'OptOpenFileToolStripMenuItem
        '
        Me.OptOpenFileToolStripMenuItem.Name = "OptOpenFileToolStripMenuItem"
        Me.OptOpenFileToolStripMenuItem.Size = New System.Drawing.Size(336, 22)
        Me.OptOpenFileToolStripMenuItem.Text = "Отвори файл с асоциирано приложение"
        '
        'CopyTargetToolStripMenuItem
        '
        Me.CopyTargetToolStripMenuItem.Name = "CopyTargetToolStripMenuItem"
        Me.CopyTargetToolStripMenuItem.Size = New System.Drawing.Size(336, 22)
        Me.CopyTargetToolStripMenuItem.Text = "Копирай таргет"
        '
        'CopyNameToolStripMenuItem
        '
        Me.CopyNameToolStripMenuItem.Name = "CopyNameToolStripMenuItem"
        Me.CopyNameToolStripMenuItem.Size = New System.Drawing.Size(336, 22)
        Me.CopyNameToolStripMenuItem.Text = "Копирай Файл име"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(333, 6)
        '
        'OptCopyFileToolStripMenuItem1
        '
        Me.OptCopyFileToolStripMenuItem1.Image = CType(resources.GetObject("OptCopyFileToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.OptCopyFileToolStripMenuItem1.Name = "OptCopyFileToolStripMenuItem1"
        Me.OptCopyFileToolStripMenuItem1.Size = New System.Drawing.Size(336, 22)
        Me.OptCopyFileToolStripMenuItem1.Text = "Копирай избрани файлове от списък..."
        '
        'OptCopyFolderToolStripMenuItem1
        '
        Me.OptCopyFolderToolStripMenuItem1.Image = CType(resources.GetObject("OptCopyFolderToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.OptCopyFolderToolStripMenuItem1.Name = "OptCopyFolderToolStripMenuItem1"
        Me.OptCopyFolderToolStripMenuItem1.Size = New System.Drawing.Size(336, 22)
        Me.OptCopyFolderToolStripMenuItem1.Text = "Копирай избрани папки от списък..."
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(333, 6)
        '
        'OptOnceRenameToolStripMenuItem
        '
        Me.OptOnceRenameToolStripMenuItem.Name = "OptOnceRenameToolStripMenuItem"
        Me.OptOnceRenameToolStripMenuItem.Size = New System.Drawing.Size(336, 22)
        Me.OptOnceRenameToolStripMenuItem.Text = "Преименувай файл ..."
        '
        'OptRenameFileToolStripMenuItem
        '
        Me.OptRenameFileToolStripMenuItem.Name = "OptRenameFileToolStripMenuItem"
        Me.OptRenameFileToolStripMenuItem.Size = New System.Drawing.Size(336, 22)
        Me.OptRenameFileToolStripMenuItem.Text = "Групово преименуване на файлове от списък..."
        '
        'OptRenameFolderToolStripMenuItem
        '
        Me.OptRenameFolderToolStripMenuItem.Name = "OptRenameFolderToolStripMenuItem"
        Me.OptRenameFolderToolStripMenuItem.Size = New System.Drawing.Size(336, 22)
        Me.OptRenameFolderToolStripMenuItem.Text = "Преименувай папка от списък..."
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(333, 6)
        '
        'OptDeleteFileToolStripMenuItem
        '
        Me.OptDeleteFileToolStripMenuItem.Image = CType(resources.GetObject("OptDeleteFileToolStripMenuItem.Image"), System.Drawing.Image)
        Me.OptDeleteFileToolStripMenuItem.Name = "OptDeleteFileToolStripMenuItem"
        Me.OptDeleteFileToolStripMenuItem.Size = New System.Drawing.Size(336, 22)
        Me.OptDeleteFileToolStripMenuItem.Text = "Изтрий файл ..."
        '
        'OptDeleteFolderToolStripMenuItem
        '
        Me.OptDeleteFolderToolStripMenuItem.Image = CType(resources.GetObject("OptDeleteFolderToolStripMenuItem.Image"), System.Drawing.Image)
        Me.OptDeleteFolderToolStripMenuItem.Name = "OptDeleteFolderToolStripMenuItem"
        Me.OptDeleteFolderToolStripMenuItem.Size = New System.Drawing.Size(336, 22)
        Me.OptDeleteFolderToolStripMenuItem.Text = "Изтрий папка ..."
        '
        'HelpMenuToolStripMenuItem
        '
        Me.HelpMenuToolStripMenuItem.Name = "HelpMenuToolStripMenuItem"
        Me.HelpMenuToolStripMenuItem.Size = New System.Drawing.Size(62, 20)
        Me.HelpMenuToolStripMenuItem.Text = "Помощ"
        '
        'LabelFiles
        '
        Me.LabelFiles.AutoSize = True
        Me.LabelFiles.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelFiles.Location = New System.Drawing.Point(268, 89)
        Me.LabelFiles.Name = "LabelFiles"
        Me.LabelFiles.Size = New System.Drawing.Size(70, 16)
        Me.LabelFiles.TabIndex = 11
        Me.LabelFiles.Text = "Файлове:"
        '
        'txtSearch
        '
        Me.txtSearch.Location = New System.Drawing.Point(12, 463)
        Me.txtSearch.MaxLength = 200
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(264, 20)
        Me.txtSearch.TabIndex = 19
        '
        'btnFolderS
        '
        Me.btnFolderS.Image = CType(resources.GetObject("btnFolderS.Image"), System.Drawing.Image)
        Me.btnFolderS.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnFolderS.Location = New System.Drawing.Point(282, 461)
        Me.btnFolderS.Name = "btnFolderS"
        Me.btnFolderS.Size = New System.Drawing.Size(95, 23)
        Me.btnFolderS.TabIndex = 20
        Me.btnFolderS.Text = "Търси"
        Me.btnFolderS.UseVisualStyleBackColor = True
        '
        'txtTarget
        '
        Me.txtTarget.BackColor = System.Drawing.SystemColors.Info
        Me.txtTarget.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTarget.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTarget.Location = New System.Drawing.Point(12, 64)
        Me.txtTarget.Name = "txtTarget"
        Me.txtTarget.ReadOnly = True
        Me.txtTarget.Size = New System.Drawing.Size(410, 22)
        Me.txtTarget.TabIndex = 4
        '
        'btnHome
        '
        Me.btnHome.BackColor = System.Drawing.Color.Gold
        Me.btnHome.Image = CType(resources.GetObject("btnHome.Image"), System.Drawing.Image)
        Me.btnHome.Location = New System.Drawing.Point(430, 63)
        Me.btnHome.Name = "btnHome"
        Me.btnHome.Size = New System.Drawing.Size(40, 24)
        Me.btnHome.TabIndex = 5
        Me.btnHome.UseVisualStyleBackColor = False
        '
        'LabelHdd
        '
        Me.LabelHdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelHdd.Image = CType(resources.GetObject("LabelHdd.Image"), System.Drawing.Image)
        Me.LabelHdd.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelHdd.Location = New System.Drawing.Point(12, 41)
        Me.LabelHdd.Name = "LabelHdd"
        Me.LabelHdd.Size = New System.Drawing.Size(80, 17)
        Me.LabelHdd.TabIndex = 0
        Me.LabelHdd.Text = "Storage :"
        Me.LabelHdd.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HideDirList
        '
        Me.HideDirList.FormattingEnabled = True
        Me.HideDirList.Location = New System.Drawing.Point(452, 453)
        Me.HideDirList.Name = "HideDirList"
        Me.HideDirList.Size = New System.Drawing.Size(59, 30)
        Me.HideDirList.TabIndex = 19
        Me.HideDirList.UseTabStops = False
        Me.HideDirList.Visible = False
        '
        'HideFileList
        '
        Me.HideFileList.FormattingEnabled = True
        Me.HideFileList.Location = New System.Drawing.Point(383, 453)
        Me.HideFileList.Name = "HideFileList"
        Me.HideFileList.Size = New System.Drawing.Size(63, 30)
        Me.HideFileList.TabIndex = 20
        Me.HideFileList.UseTabStops = False
        Me.HideFileList.Visible = False
        '
        'SearchInDir
        '
        Me.SearchInDir.AutoSize = True
        Me.SearchInDir.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SearchInDir.Location = New System.Drawing.Point(81, 443)
        Me.SearchInDir.Name = "SearchInDir"
        Me.SearchInDir.Size = New System.Drawing.Size(64, 19)
        Me.SearchInDir.TabIndex = 17
        Me.SearchInDir.TabStop = True
        Me.SearchInDir.Text = "папки"
        Me.SearchInDir.UseVisualStyleBackColor = True
        '
        'SearchInFile
        '
        Me.SearchInFile.AutoSize = True
        Me.SearchInFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SearchInFile.Location = New System.Drawing.Point(151, 445)
        Me.SearchInFile.Name = "SearchInFile"
        Me.SearchInFile.Size = New System.Drawing.Size(76, 17)
        Me.SearchInFile.TabIndex = 18
        Me.SearchInFile.TabStop = True
        Me.SearchInFile.Text = "файлове"
        Me.SearchInFile.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.LabelTotalSpace)
        Me.GroupBox2.Controls.Add(Me.LabelTotalHdd)
        Me.GroupBox2.Controls.Add(Me.LabelFreePercent)
        Me.GroupBox2.Controls.Add(Me.LabelFreeSpace)
        Me.GroupBox2.Controls.Add(Me.LabelUsedPercent)
        Me.GroupBox2.Controls.Add(Me.LabelUsedSpace)
        Me.GroupBox2.Controls.Add(Me.LabelStorageName)
        Me.GroupBox2.Controls.Add(Me.ProgressBar1)
        Me.GroupBox2.Location = New System.Drawing.Point(521, 334)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(210, 120)
        Me.GroupBox2.TabIndex = 24
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Статус Storage"
        '
        'LabelTotalSpace
        '
        Me.LabelTotalSpace.AutoSize = True
        Me.LabelTotalSpace.Location = New System.Drawing.Point(95, 94)
        Me.LabelTotalSpace.Name = "LabelTotalSpace"
        Me.LabelTotalSpace.Size = New System.Drawing.Size(10, 13)
        Me.LabelTotalSpace.TabIndex = 32
        Me.LabelTotalSpace.Text = "-"
        '
        'LabelTotalHdd
        '
        Me.LabelTotalHdd.AutoSize = True
        Me.LabelTotalHdd.Location = New System.Drawing.Point(7, 94)
        Me.LabelTotalHdd.Name = "LabelTotalHdd"
        Me.LabelTotalHdd.Size = New System.Drawing.Size(66, 13)
        Me.LabelTotalHdd.TabIndex = 31
        Me.LabelTotalHdd.Text = "Капацитет :"
        '
        'LabelFreePercent
        '
        Me.LabelFreePercent.AutoSize = True
        Me.LabelFreePercent.Location = New System.Drawing.Point(95, 70)
        Me.LabelFreePercent.Name = "LabelFreePercent"
        Me.LabelFreePercent.Size = New System.Drawing.Size(10, 13)
        Me.LabelFreePercent.TabIndex = 30
        Me.LabelFreePercent.Text = "-"
        '
        'LabelFreeSpace
        '
        Me.LabelFreeSpace.AutoSize = True
        Me.LabelFreeSpace.Location = New System.Drawing.Point(6, 70)
        Me.LabelFreeSpace.Name = "LabelFreeSpace"
        Me.LabelFreeSpace.Size = New System.Drawing.Size(62, 13)
        Me.LabelFreeSpace.TabIndex = 29
        Me.LabelFreeSpace.Text = "Свободни :"
        '
        'LabelUsedPercent
        '
        Me.LabelUsedPercent.AutoSize = True
        Me.LabelUsedPercent.Location = New System.Drawing.Point(95, 46)
        Me.LabelUsedPercent.Name = "LabelUsedPercent"
        Me.LabelUsedPercent.Size = New System.Drawing.Size(10, 13)
        Me.LabelUsedPercent.TabIndex = 28
        Me.LabelUsedPercent.Text = "-"
        '
        'LabelUsedSpace
        '
        Me.LabelUsedSpace.AutoSize = True
        Me.LabelUsedSpace.Location = New System.Drawing.Point(7, 46)
        Me.LabelUsedSpace.Name = "LabelUsedSpace"
        Me.LabelUsedSpace.Size = New System.Drawing.Size(75, 13)
        Me.LabelUsedSpace.TabIndex = 27
        Me.LabelUsedSpace.Text = "Използвани :"
        '
        'LabelStorageName
        '
        Me.LabelStorageName.AutoSize = True
        Me.LabelStorageName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelStorageName.Location = New System.Drawing.Point(7, 23)
        Me.LabelStorageName.Name = "LabelStorageName"
        Me.LabelStorageName.Size = New System.Drawing.Size(12, 15)
        Me.LabelStorageName.TabIndex = 25
        Me.LabelStorageName.Text = "-"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(64, 19)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(140, 20)
        Me.ProgressBar1.Step = 1
        Me.ProgressBar1.TabIndex = 26
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenContainFToolStripMenuItem, Me.FileSizeToolStripMenuItem, Me.ToolStripSeparator10, Me.OpenFileToolStripMenuItem, Me.ToolStripSeparator6, Me.RenameFileToolStripMenuItem, Me.ToolStripSeparator7, Me.DeleteFileToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.ShowImageMargin = False
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(237, 132)
        '
        'OpenContainFToolStripMenuItem
        '
        Me.OpenContainFToolStripMenuItem.Name = "OpenContainFToolStripMenuItem"
        Me.OpenContainFToolStripMenuItem.Size = New System.Drawing.Size(236, 22)
        Me.OpenContainFToolStripMenuItem.Text = "Отвори съдържаща папка"
        '
        'FileSizeToolStripMenuItem
        '
        Me.FileSizeToolStripMenuItem.Name = "FileSizeToolStripMenuItem"
        Me.FileSizeToolStripMenuItem.Size = New System.Drawing.Size(236, 22)
        Me.FileSizeToolStripMenuItem.Text = "Покажи размер на файл"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(233, 6)
        '
        'OpenFileToolStripMenuItem
        '
        Me.OpenFileToolStripMenuItem.Name = "OpenFileToolStripMenuItem"
        Me.OpenFileToolStripMenuItem.Size = New System.Drawing.Size(236, 22)
        Me.OpenFileToolStripMenuItem.Text = "Отвори файл с асоц. приложение"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(233, 6)
        '
        'RenameFileToolStripMenuItem
        '
        Me.RenameFileToolStripMenuItem.Name = "RenameFileToolStripMenuItem"
        Me.RenameFileToolStripMenuItem.Size = New System.Drawing.Size(236, 22)
        Me.RenameFileToolStripMenuItem.Text = "Преименувай"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(233, 6)
        '
        'DeleteFileToolStripMenuItem
        '
        Me.DeleteFileToolStripMenuItem.Name = "DeleteFileToolStripMenuItem"
        Me.DeleteFileToolStripMenuItem.Size = New System.Drawing.Size(236, 22)
        Me.DeleteFileToolStripMenuItem.Text = "Изтрий"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(9, 445)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(66, 15)
        Me.Label6.TabIndex = 16
        Me.Label6.Text = "Търси в :"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(267, 108)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(248, 334)
        Me.TabControl1.TabIndex = 12
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.FileList)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(240, 308)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Преглед"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.CheckBox1)
        Me.TabPage2.Controls.Add(Me.FileList2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(240, 308)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Избор за копиране/преименуване"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox1.Location = New System.Drawing.Point(6, 6)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(229, 17)
        Me.CheckBox1.TabIndex = 1
        Me.CheckBox1.Text = "Маркирай/демаркирай всички файлове"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'FileList2
        '
        Me.FileList2.FormattingEnabled = True
        Me.FileList2.HorizontalScrollbar = True
        Me.FileList2.Location = New System.Drawing.Point(6, 28)
        Me.FileList2.Name = "FileList2"
        Me.FileList2.ScrollAlwaysVisible = True
        Me.FileList2.Size = New System.Drawing.Size(225, 274)
        Me.FileList2.TabIndex = 2
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.TabPage3)
        Me.TabControl2.Controls.Add(Me.TabPage4)
        Me.TabControl2.Location = New System.Drawing.Point(12, 107)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(248, 335)
        Me.TabControl2.TabIndex = 8
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.FolderList)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(240, 309)
        Me.TabPage3.TabIndex = 0
        Me.TabPage3.Text = "Преглед"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.CheckBox2)
        Me.TabPage4.Controls.Add(Me.FolderList2)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(240, 309)
        Me.TabPage4.TabIndex = 1
        Me.TabPage4.Text = "Избор за копиране/преименуване"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox2.Location = New System.Drawing.Point(6, 6)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(221, 17)
        Me.CheckBox2.TabIndex = 1
        Me.CheckBox2.Text = "Маркирай/демаркирай вскички папки"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'FolderList2
        '
        Me.FolderList2.FormattingEnabled = True
        Me.FolderList2.HorizontalScrollbar = True
        Me.FolderList2.Location = New System.Drawing.Point(6, 29)
        Me.FolderList2.Name = "FolderList2"
        Me.FolderList2.ScrollAlwaysVisible = True
        Me.FolderList2.Size = New System.Drawing.Size(228, 274)
        Me.FolderList2.TabIndex = 2
        '
        'btnRefresh
        '
        Me.btnRefresh.Image = CType(resources.GetObject("btnRefresh.Image"), System.Drawing.Image)
        Me.btnRefresh.Location = New System.Drawing.Point(476, 64)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(40, 24)
        Me.btnRefresh.TabIndex = 6
        Me.btnRefresh.UseVisualStyleBackColor = True
        '
        'ContextMenuStrip2
        '
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ShowFolderSizeToolStripMenuItem, Me.ToolStripSeparator8, Me.RenameFolderToolStripMenuItem, Me.ToolStripSeparator9, Me.DeleteFolderToolStripMenuItem})
        Me.ContextMenuStrip2.Name = "ContextMenuStrip2"
        Me.ContextMenuStrip2.Size = New System.Drawing.Size(213, 82)
        '
        'ShowFolderSizeToolStripMenuItem
        '
        Me.ShowFolderSizeToolStripMenuItem.Name = "ShowFolderSizeToolStripMenuItem"
        Me.ShowFolderSizeToolStripMenuItem.Size = New System.Drawing.Size(212, 22)
        Me.ShowFolderSizeToolStripMenuItem.Text = "Покажи размер на папка"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(209, 6)
        '
        'RenameFolderToolStripMenuItem
        '
        Me.RenameFolderToolStripMenuItem.Name = "RenameFolderToolStripMenuItem"
        Me.RenameFolderToolStripMenuItem.Size = New System.Drawing.Size(212, 22)
        Me.RenameFolderToolStripMenuItem.Text = "Преименувай папка"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(209, 6)
        '
        'DeleteFolderToolStripMenuItem
        '
        Me.DeleteFolderToolStripMenuItem.Name = "DeleteFolderToolStripMenuItem"
        Me.DeleteFolderToolStripMenuItem.Size = New System.Drawing.Size(212, 22)
        Me.DeleteFolderToolStripMenuItem.Text = "Изтрий папка"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(740, 508)
        Me.Controls.Add(Me.btnRefresh)
        Me.Controls.Add(Me.TabControl2)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.LabelHdd)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.txtTarget)
        Me.Controls.Add(Me.HideDirList)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.HideFileList)
        Me.Controls.Add(Me.btnHome)
        Me.Controls.Add(Me.LabelFiles)
        Me.Controls.Add(Me.SearchInFile)
        Me.Controls.Add(Me.txtSearch)
        Me.Controls.Add(Me.SearchInDir)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.LabelFolders)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.DriversList)
        Me.Controls.Add(Me.btnFolderS)
        Me.Controls.Add(Me.LabelShow)
        Me.Controls.Add(Me.FileTypeList)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "F&F Commander 3.0"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.ContextMenuStrip2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DriversList As System.Windows.Forms.ComboBox
    Friend WithEvents FileList As System.Windows.Forms.ListBox
    Friend WithEvents FileTypeList As System.Windows.Forms.ComboBox
    Friend WithEvents FolderList As System.Windows.Forms.ListBox
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents LabelShow As System.Windows.Forms.Label
    Friend WithEvents LabelFolders As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label04 As System.Windows.Forms.Label
    Friend WithEvents Label02 As System.Windows.Forms.Label
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents MainMenuToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LabelFiles As System.Windows.Forms.Label
    Friend WithEvents txtSearch As System.Windows.Forms.TextBox
    Friend WithEvents btnFolderS As System.Windows.Forms.Button
    Friend WithEvents LabelT As System.Windows.Forms.Label
    Friend WithEvents txtTarget As System.Windows.Forms.TextBox
    Friend WithEvents btnHome As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label01 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents SaveInfomenuToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CloseWindowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveFileFolderList As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents LabelHdd As System.Windows.Forms.Label
    Friend WithEvents ToolDate1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label05 As System.Windows.Forms.Label
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents EditMenuToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyNameToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RefreshDriversToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents OpenContainFolderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyTargetToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HideFileList As System.Windows.Forms.ListBox
    Friend WithEvents HideDirList As System.Windows.Forms.ListBox
    Friend WithEvents SearchInFile As System.Windows.Forms.RadioButton
    Friend WithEvents SearchInDir As System.Windows.Forms.RadioButton
    Friend WithEvents SizeOption As System.Windows.Forms.ComboBox
    Friend WithEvents HelpMenuToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents LabelUsedPercent As System.Windows.Forms.Label
    Friend WithEvents LabelUsedSpace As System.Windows.Forms.Label
    Friend WithEvents LabelStorageName As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents LabelFreeSpace As System.Windows.Forms.Label
    Friend WithEvents LabelFreePercent As System.Windows.Forms.Label
    Friend WithEvents LabelTotalHdd As System.Windows.Forms.Label
    Friend WithEvents LabelTotalSpace As System.Windows.Forms.Label
    Private WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Private WithEvents OpenContainFToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileSizeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents FileList2 As System.Windows.Forms.CheckedListBox
    Friend WithEvents TabControl2 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents FolderList2 As System.Windows.Forms.CheckedListBox
    Friend WithEvents btnRefresh As System.Windows.Forms.Button
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents OptCopyFileToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OptCopyFolderToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents OptRenameFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OptRenameFolderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents OptDeleteFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OptDeleteFolderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents RenameFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DeleteFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents OptOnceRenameToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowFileSizeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ShowFolderSizeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents RenameFolderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DeleteFolderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents OpenFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OptOpenFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
