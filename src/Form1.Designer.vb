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
        Me.DirLys = New System.Windows.Forms.ListBox()
        Me.PanTop = New System.Windows.Forms.Panel()
        Me.LabDone = New System.Windows.Forms.Label()
        Me.ButExclude = New System.Windows.Forms.Button()
        Me.LabErr = New System.Windows.Forms.Label()
        Me.LabFo2 = New System.Windows.Forms.Label()
        Me.LabFo1 = New System.Windows.Forms.Label()
        Me.Rio2 = New System.Windows.Forms.RadioButton()
        Me.Rio1 = New System.Windows.Forms.RadioButton()
        Me.ButGetPath = New System.Windows.Forms.Button()
        Me.ButOpenDialog = New System.Windows.Forms.Button()
        Me.TexPath = New System.Windows.Forms.TextBox()
        Me.ButRefresh = New System.Windows.Forms.Button()
        Me.TexDest = New System.Windows.Forms.TextBox()
        Me.ButSave = New System.Windows.Forms.Button()
        Me.ButCreate = New System.Windows.Forms.Button()
        Me.FolderLys = New System.Windows.Forms.ComboBox()
        Me.DriveLys = New System.Windows.Forms.ComboBox()
        Me.PanSTOP = New System.Windows.Forms.Panel()
        Me.LabSTOP = New System.Windows.Forms.Label()
        Me.ExT = New System.Windows.Forms.CheckedListBox()
        Me.FileLys = New System.Windows.Forms.ListBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.UndoLys = New System.Windows.Forms.ListBox()
        Me.SaveFileDialog = New System.Windows.Forms.SaveFileDialog()
        Me.ExcludeLys = New System.Windows.Forms.ListBox()
        Me.GroupExclude = New System.Windows.Forms.GroupBox()
        Me.ButExclude_X = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.LabExcludeClear = New System.Windows.Forms.Label()
        Me.TexExt = New System.Windows.Forms.TextBox()
        Me.PanTop.SuspendLayout()
        Me.PanSTOP.SuspendLayout()
        Me.GroupExclude.SuspendLayout()
        Me.SuspendLayout()
        '
        'DirLys
        '
        Me.DirLys.BackColor = System.Drawing.Color.Maroon
        Me.DirLys.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.DirLys.FormattingEnabled = True
        Me.DirLys.IntegralHeight = False
        Me.DirLys.ItemHeight = 16
        Me.DirLys.Location = New System.Drawing.Point(40, 115)
        Me.DirLys.Name = "DirLys"
        Me.DirLys.ScrollAlwaysVisible = True
        Me.DirLys.Size = New System.Drawing.Size(864, 268)
        Me.DirLys.TabIndex = 0
        Me.DirLys.Visible = False
        '
        'PanTop
        '
        Me.PanTop.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(49, Byte), Integer), CType(CType(59, Byte), Integer))
        Me.PanTop.Controls.Add(Me.TexExt)
        Me.PanTop.Controls.Add(Me.ButExclude)
        Me.PanTop.Controls.Add(Me.LabDone)
        Me.PanTop.Controls.Add(Me.LabErr)
        Me.PanTop.Controls.Add(Me.LabFo2)
        Me.PanTop.Controls.Add(Me.LabFo1)
        Me.PanTop.Controls.Add(Me.Rio2)
        Me.PanTop.Controls.Add(Me.Rio1)
        Me.PanTop.Controls.Add(Me.ButGetPath)
        Me.PanTop.Controls.Add(Me.ButOpenDialog)
        Me.PanTop.Controls.Add(Me.TexPath)
        Me.PanTop.Controls.Add(Me.ButRefresh)
        Me.PanTop.Controls.Add(Me.TexDest)
        Me.PanTop.Controls.Add(Me.ButSave)
        Me.PanTop.Controls.Add(Me.ButCreate)
        Me.PanTop.Controls.Add(Me.FolderLys)
        Me.PanTop.Controls.Add(Me.DriveLys)
        Me.PanTop.Controls.Add(Me.PanSTOP)
        Me.PanTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanTop.Location = New System.Drawing.Point(0, 0)
        Me.PanTop.Name = "PanTop"
        Me.PanTop.Size = New System.Drawing.Size(962, 67)
        Me.PanTop.TabIndex = 1
        '
        'LabDone
        '
        Me.LabDone.AutoSize = True
        Me.LabDone.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LabDone.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabDone.ForeColor = System.Drawing.Color.White
        Me.LabDone.Location = New System.Drawing.Point(62, 42)
        Me.LabDone.Name = "LabDone"
        Me.LabDone.Size = New System.Drawing.Size(114, 17)
        Me.LabDone.TabIndex = 10
        Me.LabDone.Text = "List was saved"
        Me.LabDone.Visible = False
        '
        'ButExclude
        '
        Me.ButExclude.BackColor = System.Drawing.Color.DarkBlue
        Me.ButExclude.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButExclude.Location = New System.Drawing.Point(558, 36)
        Me.ButExclude.Name = "ButExclude"
        Me.ButExclude.Size = New System.Drawing.Size(82, 28)
        Me.ButExclude.TabIndex = 1
        Me.ButExclude.Text = "Exclude"
        Me.ToolTip1.SetToolTip(Me.ButExclude, "Place foldertype in the exclude list / Rc: View exclude list")
        Me.ButExclude.UseVisualStyleBackColor = False
        '
        'LabErr
        '
        Me.LabErr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabErr.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.LabErr.Location = New System.Drawing.Point(818, 49)
        Me.LabErr.Name = "LabErr"
        Me.LabErr.Size = New System.Drawing.Size(132, 19)
        Me.LabErr.TabIndex = 9
        Me.ToolTip1.SetToolTip(Me.LabErr, "Errors in the building. Click to view")
        '
        'LabFo2
        '
        Me.LabFo2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabFo2.ForeColor = System.Drawing.Color.Lime
        Me.LabFo2.Location = New System.Drawing.Point(818, 27)
        Me.LabFo2.Name = "LabFo2"
        Me.LabFo2.Size = New System.Drawing.Size(132, 19)
        Me.LabFo2.TabIndex = 9
        Me.ToolTip1.SetToolTip(Me.LabFo2, "Files in the List")
        '
        'LabFo1
        '
        Me.LabFo1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabFo1.ForeColor = System.Drawing.Color.Aqua
        Me.LabFo1.Location = New System.Drawing.Point(818, 6)
        Me.LabFo1.Name = "LabFo1"
        Me.LabFo1.Size = New System.Drawing.Size(132, 19)
        Me.LabFo1.TabIndex = 9
        Me.ToolTip1.SetToolTip(Me.LabFo1, "Folders in the List")
        '
        'Rio2
        '
        Me.Rio2.AutoSize = True
        Me.Rio2.Location = New System.Drawing.Point(473, 25)
        Me.Rio2.Name = "Rio2"
        Me.Rio2.Size = New System.Drawing.Size(51, 21)
        Me.Rio2.TabIndex = 8
        Me.Rio2.Text = "Add"
        Me.ToolTip1.SetToolTip(Me.Rio2, "ADD to existing ListFile")
        Me.Rio2.UseVisualStyleBackColor = True
        Me.Rio2.Visible = False
        '
        'Rio1
        '
        Me.Rio1.AutoSize = True
        Me.Rio1.Checked = True
        Me.Rio1.Location = New System.Drawing.Point(417, 25)
        Me.Rio1.Name = "Rio1"
        Me.Rio1.Size = New System.Drawing.Size(53, 21)
        Me.Rio1.TabIndex = 8
        Me.Rio1.TabStop = True
        Me.Rio1.Text = "New"
        Me.ToolTip1.SetToolTip(Me.Rio1, "Create a NEW ListFile")
        Me.Rio1.UseVisualStyleBackColor = True
        Me.Rio1.Visible = False
        '
        'ButGetPath
        '
        Me.ButGetPath.BackgroundImage = CType(resources.GetObject("ButGetPath.BackgroundImage"), System.Drawing.Image)
        Me.ButGetPath.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButGetPath.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButGetPath.Location = New System.Drawing.Point(721, 9)
        Me.ButGetPath.Name = "ButGetPath"
        Me.ButGetPath.Size = New System.Drawing.Size(26, 23)
        Me.ButGetPath.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.ButGetPath, "Set Path to run")
        Me.ButGetPath.UseVisualStyleBackColor = True
        '
        'ButOpenDialog
        '
        Me.ButOpenDialog.BackgroundImage = CType(resources.GetObject("ButOpenDialog.BackgroundImage"), System.Drawing.Image)
        Me.ButOpenDialog.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButOpenDialog.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButOpenDialog.Location = New System.Drawing.Point(509, 39)
        Me.ButOpenDialog.Name = "ButOpenDialog"
        Me.ButOpenDialog.Size = New System.Drawing.Size(26, 23)
        Me.ButOpenDialog.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.ButOpenDialog, "Open Dialog")
        Me.ButOpenDialog.UseVisualStyleBackColor = True
        '
        'TexPath
        '
        Me.TexPath.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(49, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.TexPath.ForeColor = System.Drawing.Color.Yellow
        Me.TexPath.Location = New System.Drawing.Point(166, 8)
        Me.TexPath.Name = "TexPath"
        Me.TexPath.Size = New System.Drawing.Size(530, 23)
        Me.TexPath.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.TexPath, "Mc=Folder error")
        '
        'ButRefresh
        '
        Me.ButRefresh.BackgroundImage = CType(resources.GetObject("ButRefresh.BackgroundImage"), System.Drawing.Image)
        Me.ButRefresh.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButRefresh.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButRefresh.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButRefresh.Location = New System.Drawing.Point(5, 8)
        Me.ButRefresh.Name = "ButRefresh"
        Me.ButRefresh.Size = New System.Drawing.Size(22, 23)
        Me.ButRefresh.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.ButRefresh, "Refresh Drives")
        Me.ButRefresh.UseVisualStyleBackColor = True
        '
        'TexDest
        '
        Me.TexDest.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(49, Byte), Integer))
        Me.TexDest.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexDest.ForeColor = System.Drawing.Color.Yellow
        Me.TexDest.Location = New System.Drawing.Point(81, 39)
        Me.TexDest.Name = "TexDest"
        Me.TexDest.Size = New System.Drawing.Size(422, 23)
        Me.TexDest.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.TexDest, "Type Listfile Name")
        '
        'ButSave
        '
        Me.ButSave.BackColor = System.Drawing.Color.DarkBlue
        Me.ButSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButSave.Location = New System.Drawing.Point(2, 36)
        Me.ButSave.Name = "ButSave"
        Me.ButSave.Size = New System.Drawing.Size(72, 28)
        Me.ButSave.TabIndex = 1
        Me.ButSave.Text = "Save"
        Me.ToolTip1.SetToolTip(Me.ButSave, "Save ListFile")
        Me.ButSave.UseVisualStyleBackColor = False
        Me.ButSave.Visible = False
        '
        'ButCreate
        '
        Me.ButCreate.BackColor = System.Drawing.Color.DarkBlue
        Me.ButCreate.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButCreate.Location = New System.Drawing.Point(739, 36)
        Me.ButCreate.Name = "ButCreate"
        Me.ButCreate.Size = New System.Drawing.Size(72, 28)
        Me.ButCreate.TabIndex = 1
        Me.ButCreate.Text = "Create"
        Me.ToolTip1.SetToolTip(Me.ButCreate, "Create the list")
        Me.ButCreate.UseVisualStyleBackColor = False
        Me.ButCreate.Visible = False
        '
        'FolderLys
        '
        Me.FolderLys.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(49, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.FolderLys.ForeColor = System.Drawing.Color.Yellow
        Me.FolderLys.FormattingEnabled = True
        Me.FolderLys.Location = New System.Drawing.Point(166, 8)
        Me.FolderLys.MaxDropDownItems = 50
        Me.FolderLys.Name = "FolderLys"
        Me.FolderLys.Size = New System.Drawing.Size(550, 24)
        Me.FolderLys.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.FolderLys, "Folder selection")
        '
        'DriveLys
        '
        Me.DriveLys.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(49, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.DriveLys.ForeColor = System.Drawing.Color.Yellow
        Me.DriveLys.FormattingEnabled = True
        Me.DriveLys.Location = New System.Drawing.Point(40, 8)
        Me.DriveLys.Name = "DriveLys"
        Me.DriveLys.Size = New System.Drawing.Size(120, 24)
        Me.DriveLys.Sorted = True
        Me.DriveLys.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.DriveLys, "Drive selection")
        '
        'PanSTOP
        '
        Me.PanSTOP.BackColor = System.Drawing.Color.Red
        Me.PanSTOP.Controls.Add(Me.LabSTOP)
        Me.PanSTOP.ForeColor = System.Drawing.Color.White
        Me.PanSTOP.Location = New System.Drawing.Point(660, 34)
        Me.PanSTOP.Name = "PanSTOP"
        Me.PanSTOP.Size = New System.Drawing.Size(152, 30)
        Me.PanSTOP.TabIndex = 10
        Me.PanSTOP.Visible = False
        '
        'LabSTOP
        '
        Me.LabSTOP.AutoSize = True
        Me.LabSTOP.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabSTOP.Location = New System.Drawing.Point(22, 1)
        Me.LabSTOP.Name = "LabSTOP"
        Me.LabSTOP.Size = New System.Drawing.Size(110, 26)
        Me.LabSTOP.TabIndex = 0
        Me.LabSTOP.Text = "S T O P !"
        Me.ToolTip1.SetToolTip(Me.LabSTOP, "Cancel Procedure!")
        '
        'ExT
        '
        Me.ExT.FormattingEnabled = True
        Me.ExT.Location = New System.Drawing.Point(241, 181)
        Me.ExT.MultiColumn = True
        Me.ExT.Name = "ExT"
        Me.ExT.ScrollAlwaysVisible = True
        Me.ExT.Size = New System.Drawing.Size(146, 58)
        Me.ExT.Sorted = True
        Me.ExT.TabIndex = 7
        Me.ExT.Visible = False
        '
        'FileLys
        '
        Me.FileLys.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(49, Byte), Integer), CType(CType(59, Byte), Integer))
        Me.FileLys.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.FileLys.FormattingEnabled = True
        Me.FileLys.IntegralHeight = False
        Me.FileLys.ItemHeight = 16
        Me.FileLys.Location = New System.Drawing.Point(0, 67)
        Me.FileLys.Name = "FileLys"
        Me.FileLys.ScrollAlwaysVisible = True
        Me.FileLys.Size = New System.Drawing.Size(961, 351)
        Me.FileLys.TabIndex = 0
        '
        'ToolTip1
        '
        Me.ToolTip1.IsBalloon = True
        '
        'UndoLys
        '
        Me.UndoLys.FormattingEnabled = True
        Me.UndoLys.ItemHeight = 16
        Me.UndoLys.Location = New System.Drawing.Point(166, 267)
        Me.UndoLys.Name = "UndoLys"
        Me.UndoLys.Size = New System.Drawing.Size(424, 116)
        Me.UndoLys.TabIndex = 2
        Me.UndoLys.Visible = False
        '
        'SaveFileDialog
        '
        Me.SaveFileDialog.DefaultExt = "txt"
        Me.SaveFileDialog.Filter = "*.txt|*.*"
        '
        'ExcludeLys
        '
        Me.ExcludeLys.FormattingEnabled = True
        Me.ExcludeLys.ItemHeight = 16
        Me.ExcludeLys.Location = New System.Drawing.Point(14, 22)
        Me.ExcludeLys.Name = "ExcludeLys"
        Me.ExcludeLys.Size = New System.Drawing.Size(244, 212)
        Me.ExcludeLys.Sorted = True
        Me.ExcludeLys.TabIndex = 8
        '
        'GroupExclude
        '
        Me.GroupExclude.BackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(49, Byte), Integer))
        Me.GroupExclude.Controls.Add(Me.LabExcludeClear)
        Me.GroupExclude.Controls.Add(Me.ButExclude_X)
        Me.GroupExclude.Controls.Add(Me.ExcludeLys)
        Me.GroupExclude.ForeColor = System.Drawing.Color.Cyan
        Me.GroupExclude.Location = New System.Drawing.Point(582, 73)
        Me.GroupExclude.Name = "GroupExclude"
        Me.GroupExclude.Size = New System.Drawing.Size(270, 246)
        Me.GroupExclude.TabIndex = 9
        Me.GroupExclude.TabStop = False
        Me.GroupExclude.Text = "Exclude List"
        Me.ToolTip1.SetToolTip(Me.GroupExclude, "Folders in this list will be ignored in the future")
        Me.GroupExclude.Visible = False
        '
        'ButExclude_X
        '
        Me.ButExclude_X.BackColor = System.Drawing.Color.White
        Me.ButExclude_X.BackgroundImage = CType(resources.GetObject("ButExclude_X.BackgroundImage"), System.Drawing.Image)
        Me.ButExclude_X.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButExclude_X.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButExclude_X.Location = New System.Drawing.Point(252, 0)
        Me.ButExclude_X.Name = "ButExclude_X"
        Me.ButExclude_X.Size = New System.Drawing.Size(16, 17)
        Me.ButExclude_X.TabIndex = 9
        Me.ButExclude_X.UseVisualStyleBackColor = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'LabExcludeClear
        '
        Me.LabExcludeClear.AutoSize = True
        Me.LabExcludeClear.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LabExcludeClear.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabExcludeClear.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LabExcludeClear.Location = New System.Drawing.Point(112, 2)
        Me.LabExcludeClear.Name = "LabExcludeClear"
        Me.LabExcludeClear.Size = New System.Drawing.Size(77, 17)
        Me.LabExcludeClear.TabIndex = 10
        Me.LabExcludeClear.Text = "Clear List"
        Me.ToolTip1.SetToolTip(Me.LabExcludeClear, "Clear Exclude list and collect error folder again")
        '
        'TexExt
        '
        Me.TexExt.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(49, Byte), Integer), CType(CType(49, Byte), Integer))
        Me.TexExt.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexExt.ForeColor = System.Drawing.Color.White
        Me.TexExt.Location = New System.Drawing.Point(756, 8)
        Me.TexExt.Name = "TexExt"
        Me.TexExt.Size = New System.Drawing.Size(50, 23)
        Me.TexExt.TabIndex = 11
        Me.TexExt.Text = "*.*"
        Me.TexExt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TexExt, "Type the desired extention")
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(49, Byte), Integer), CType(CType(49, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(962, 452)
        Me.Controls.Add(Me.GroupExclude)
        Me.Controls.Add(Me.ExT)
        Me.Controls.Add(Me.DirLys)
        Me.Controls.Add(Me.PanTop)
        Me.Controls.Add(Me.FileLys)
        Me.Controls.Add(Me.UndoLys)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Silver
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FolderFile List"
        Me.PanTop.ResumeLayout(False)
        Me.PanTop.PerformLayout()
        Me.PanSTOP.ResumeLayout(False)
        Me.PanSTOP.PerformLayout()
        Me.GroupExclude.ResumeLayout(False)
        Me.GroupExclude.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents DirLys As ListBox
    Friend WithEvents PanTop As Panel
    Friend WithEvents FileLys As ListBox
    Friend WithEvents DriveLys As ComboBox
    Friend WithEvents ButCreate As Button
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents TexDest As TextBox
    Friend WithEvents ButSave As Button
    Friend WithEvents ButRefresh As Button
    Friend WithEvents FolderLys As ComboBox
    Friend WithEvents UndoLys As ListBox
    Friend WithEvents TexPath As TextBox
    Friend WithEvents SaveFileDialog As SaveFileDialog
    Friend WithEvents ButOpenDialog As Button
    Friend WithEvents ExT As CheckedListBox
    Friend WithEvents Rio2 As RadioButton
    Friend WithEvents Rio1 As RadioButton
    Friend WithEvents LabFo1 As Label
    Friend WithEvents LabFo2 As Label
    Friend WithEvents LabErr As Label
    Friend WithEvents PanSTOP As Panel
    Friend WithEvents LabSTOP As Label
    Friend WithEvents ButGetPath As Button
    Friend WithEvents ButExclude As Button
    Friend WithEvents ExcludeLys As ListBox
    Friend WithEvents GroupExclude As GroupBox
    Friend WithEvents ButExclude_X As Button
    Friend WithEvents Timer1 As Timer
    Friend WithEvents LabDone As Label
    Friend WithEvents LabExcludeClear As Label
    Friend WithEvents TexExt As TextBox
End Class
