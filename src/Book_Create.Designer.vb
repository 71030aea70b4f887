<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Book_Create
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
            MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.helpName = New System.Windows.Forms.Button
        Me.helpFolder = New System.Windows.Forms.Button
        Me.bookName = New System.Windows.Forms.TextBox
        Me.fileBrowse = New System.Windows.Forms.Button
        Me.bookFolder = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.removeImage = New System.Windows.Forms.Button
        Me.Label8 = New System.Windows.Forms.Label
        Me.maxHeight = New System.Windows.Forms.TextBox
        Me.maxWidth = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.helpImage = New System.Windows.Forms.Button
        Me.helpAuthor = New System.Windows.Forms.Button
        Me.helpTitle = New System.Windows.Forms.Button
        Me.helpNote = New System.Windows.Forms.Button
        Me.bookImage = New System.Windows.Forms.TextBox
        Me.bookAuthor = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.imageBrowse = New System.Windows.Forms.Button
        Me.bookTitle = New System.Windows.Forms.TextBox
        Me.bookNote = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.typePaper = New System.Windows.Forms.RadioButton
        Me.typeScroll = New System.Windows.Forms.RadioButton
        Me.typeBook = New System.Windows.Forms.RadioButton
        Me.bookCreate = New System.Windows.Forms.Button
        Me.openBook = New System.Windows.Forms.OpenFileDialog
        Me.saveBook = New System.Windows.Forms.SaveFileDialog
        Me.bookLoad = New System.Windows.Forms.Button
        Me.quitApp = New System.Windows.Forms.Button
        Me.loadBook = New System.Windows.Forms.OpenFileDialog
        Me.Tutorial = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.helpName)
        Me.GroupBox1.Controls.Add(Me.helpFolder)
        Me.GroupBox1.Controls.Add(Me.bookName)
        Me.GroupBox1.Controls.Add(Me.fileBrowse)
        Me.GroupBox1.Controls.Add(Me.bookFolder)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(432, 72)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "File"
        '
        'helpName
        '
        Me.helpName.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.helpName.FlatAppearance.BorderSize = 0
        Me.helpName.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.helpName.Font = New System.Drawing.Font("Times New Roman", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.helpName.Location = New System.Drawing.Point(328, 40)
        Me.helpName.Margin = New System.Windows.Forms.Padding(0)
        Me.helpName.Name = "helpName"
        Me.helpName.Size = New System.Drawing.Size(16, 16)
        Me.helpName.TabIndex = 69
        Me.helpName.TabStop = False
        Me.helpName.Text = "?"
        Me.helpName.UseVisualStyleBackColor = True
        '
        'helpFolder
        '
        Me.helpFolder.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.helpFolder.FlatAppearance.BorderSize = 0
        Me.helpFolder.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.helpFolder.Font = New System.Drawing.Font("Times New Roman", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.helpFolder.Location = New System.Drawing.Point(328, 16)
        Me.helpFolder.Margin = New System.Windows.Forms.Padding(0)
        Me.helpFolder.Name = "helpFolder"
        Me.helpFolder.Size = New System.Drawing.Size(16, 16)
        Me.helpFolder.TabIndex = 68
        Me.helpFolder.TabStop = False
        Me.helpFolder.Text = "?"
        Me.helpFolder.UseVisualStyleBackColor = True
        '
        'bookName
        '
        Me.bookName.BackColor = System.Drawing.Color.Silver
        Me.bookName.Location = New System.Drawing.Point(64, 40)
        Me.bookName.Name = "bookName"
        Me.bookName.ReadOnly = True
        Me.bookName.Size = New System.Drawing.Size(264, 20)
        Me.bookName.TabIndex = 2
        Me.bookName.TabStop = False
        '
        'fileBrowse
        '
        Me.fileBrowse.Location = New System.Drawing.Point(360, 16)
        Me.fileBrowse.Name = "fileBrowse"
        Me.fileBrowse.Size = New System.Drawing.Size(64, 48)
        Me.fileBrowse.TabIndex = 1
        Me.fileBrowse.Text = "Browse"
        Me.fileBrowse.UseVisualStyleBackColor = True
        '
        'bookFolder
        '
        Me.bookFolder.BackColor = System.Drawing.Color.Silver
        Me.bookFolder.Location = New System.Drawing.Point(64, 16)
        Me.bookFolder.Name = "bookFolder"
        Me.bookFolder.ReadOnly = True
        Me.bookFolder.Size = New System.Drawing.Size(264, 20)
        Me.bookFolder.TabIndex = 0
        Me.bookFolder.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(8, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(35, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Name"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(36, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Folder"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.removeImage)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.maxHeight)
        Me.GroupBox2.Controls.Add(Me.maxWidth)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.helpImage)
        Me.GroupBox2.Controls.Add(Me.helpAuthor)
        Me.GroupBox2.Controls.Add(Me.helpTitle)
        Me.GroupBox2.Controls.Add(Me.helpNote)
        Me.GroupBox2.Controls.Add(Me.bookImage)
        Me.GroupBox2.Controls.Add(Me.bookAuthor)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.imageBrowse)
        Me.GroupBox2.Controls.Add(Me.bookTitle)
        Me.GroupBox2.Controls.Add(Me.bookNote)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 88)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(432, 144)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Details"
        '
        'removeImage
        '
        Me.removeImage.Enabled = False
        Me.removeImage.Location = New System.Drawing.Point(408, 88)
        Me.removeImage.Name = "removeImage"
        Me.removeImage.Size = New System.Drawing.Size(16, 24)
        Me.removeImage.TabIndex = 79
        Me.removeImage.Text = "R"
        Me.removeImage.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(216, 112)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(16, 21)
        Me.Label8.TabIndex = 78
        Me.Label8.Text = "X"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'maxHeight
        '
        Me.maxHeight.BackColor = System.Drawing.Color.Silver
        Me.maxHeight.Location = New System.Drawing.Point(232, 112)
        Me.maxHeight.Name = "maxHeight"
        Me.maxHeight.ReadOnly = True
        Me.maxHeight.Size = New System.Drawing.Size(64, 20)
        Me.maxHeight.TabIndex = 77
        Me.maxHeight.TabStop = False
        Me.maxHeight.Text = "350"
        '
        'maxWidth
        '
        Me.maxWidth.BackColor = System.Drawing.Color.Silver
        Me.maxWidth.Location = New System.Drawing.Point(152, 112)
        Me.maxWidth.Name = "maxWidth"
        Me.maxWidth.ReadOnly = True
        Me.maxWidth.Size = New System.Drawing.Size(64, 20)
        Me.maxWidth.TabIndex = 76
        Me.maxWidth.TabStop = False
        Me.maxWidth.Text = "300"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(64, 120)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(84, 13)
        Me.Label7.TabIndex = 74
        Me.Label7.Text = "Max Dimensions"
        '
        'helpImage
        '
        Me.helpImage.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.helpImage.FlatAppearance.BorderSize = 0
        Me.helpImage.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.helpImage.Font = New System.Drawing.Font("Times New Roman", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.helpImage.Location = New System.Drawing.Point(328, 88)
        Me.helpImage.Margin = New System.Windows.Forms.Padding(0)
        Me.helpImage.Name = "helpImage"
        Me.helpImage.Size = New System.Drawing.Size(16, 16)
        Me.helpImage.TabIndex = 73
        Me.helpImage.TabStop = False
        Me.helpImage.Text = "?"
        Me.helpImage.UseVisualStyleBackColor = True
        '
        'helpAuthor
        '
        Me.helpAuthor.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.helpAuthor.FlatAppearance.BorderSize = 0
        Me.helpAuthor.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.helpAuthor.Font = New System.Drawing.Font("Times New Roman", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.helpAuthor.Location = New System.Drawing.Point(408, 64)
        Me.helpAuthor.Margin = New System.Windows.Forms.Padding(0)
        Me.helpAuthor.Name = "helpAuthor"
        Me.helpAuthor.Size = New System.Drawing.Size(16, 16)
        Me.helpAuthor.TabIndex = 72
        Me.helpAuthor.TabStop = False
        Me.helpAuthor.Text = "?"
        Me.helpAuthor.UseVisualStyleBackColor = True
        '
        'helpTitle
        '
        Me.helpTitle.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.helpTitle.FlatAppearance.BorderSize = 0
        Me.helpTitle.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.helpTitle.Font = New System.Drawing.Font("Times New Roman", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.helpTitle.Location = New System.Drawing.Point(408, 40)
        Me.helpTitle.Margin = New System.Windows.Forms.Padding(0)
        Me.helpTitle.Name = "helpTitle"
        Me.helpTitle.Size = New System.Drawing.Size(16, 16)
        Me.helpTitle.TabIndex = 71
        Me.helpTitle.TabStop = False
        Me.helpTitle.Text = "?"
        Me.helpTitle.UseVisualStyleBackColor = True
        '
        'helpNote
        '
        Me.helpNote.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.helpNote.FlatAppearance.BorderSize = 0
        Me.helpNote.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.helpNote.Font = New System.Drawing.Font("Times New Roman", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.helpNote.Location = New System.Drawing.Point(408, 16)
        Me.helpNote.Margin = New System.Windows.Forms.Padding(0)
        Me.helpNote.Name = "helpNote"
        Me.helpNote.Size = New System.Drawing.Size(16, 16)
        Me.helpNote.TabIndex = 70
        Me.helpNote.TabStop = False
        Me.helpNote.Text = "?"
        Me.helpNote.UseVisualStyleBackColor = True
        '
        'bookImage
        '
        Me.bookImage.BackColor = System.Drawing.Color.Silver
        Me.bookImage.Location = New System.Drawing.Point(64, 88)
        Me.bookImage.Name = "bookImage"
        Me.bookImage.ReadOnly = True
        Me.bookImage.Size = New System.Drawing.Size(264, 20)
        Me.bookImage.TabIndex = 0
        Me.bookImage.TabStop = False
        '
        'bookAuthor
        '
        Me.bookAuthor.Location = New System.Drawing.Point(64, 64)
        Me.bookAuthor.MaxLength = 34
        Me.bookAuthor.Name = "bookAuthor"
        Me.bookAuthor.Size = New System.Drawing.Size(336, 20)
        Me.bookAuthor.TabIndex = 4
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(8, 96)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(36, 13)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "Image"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(8, 72)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(38, 13)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "Author"
        '
        'imageBrowse
        '
        Me.imageBrowse.Location = New System.Drawing.Point(352, 88)
        Me.imageBrowse.Name = "imageBrowse"
        Me.imageBrowse.Size = New System.Drawing.Size(56, 24)
        Me.imageBrowse.TabIndex = 5
        Me.imageBrowse.Text = "Browse"
        Me.imageBrowse.UseVisualStyleBackColor = True
        '
        'bookTitle
        '
        Me.bookTitle.Location = New System.Drawing.Point(64, 40)
        Me.bookTitle.MaxLength = 34
        Me.bookTitle.Name = "bookTitle"
        Me.bookTitle.Size = New System.Drawing.Size(336, 20)
        Me.bookTitle.TabIndex = 3
        '
        'bookNote
        '
        Me.bookNote.Location = New System.Drawing.Point(64, 16)
        Me.bookNote.MaxLength = 100
        Me.bookNote.Name = "bookNote"
        Me.bookNote.Size = New System.Drawing.Size(336, 20)
        Me.bookNote.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(8, 48)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(27, 13)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Title"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(8, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(30, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Note"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.typePaper)
        Me.GroupBox3.Controls.Add(Me.typeScroll)
        Me.GroupBox3.Controls.Add(Me.typeBook)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 240)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(176, 48)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Book Type"
        '
        'typePaper
        '
        Me.typePaper.AutoSize = True
        Me.typePaper.CheckAlign = System.Drawing.ContentAlignment.TopCenter
        Me.typePaper.Location = New System.Drawing.Point(120, 16)
        Me.typePaper.Name = "typePaper"
        Me.typePaper.Size = New System.Drawing.Size(39, 30)
        Me.typePaper.TabIndex = 8
        Me.typePaper.Text = "Paper"
        Me.typePaper.UseVisualStyleBackColor = True
        '
        'typeScroll
        '
        Me.typeScroll.AutoSize = True
        Me.typeScroll.CheckAlign = System.Drawing.ContentAlignment.TopCenter
        Me.typeScroll.Location = New System.Drawing.Point(64, 16)
        Me.typeScroll.Name = "typeScroll"
        Me.typeScroll.Size = New System.Drawing.Size(37, 30)
        Me.typeScroll.TabIndex = 7
        Me.typeScroll.Text = "Scroll"
        Me.typeScroll.UseVisualStyleBackColor = True
        '
        'typeBook
        '
        Me.typeBook.AutoSize = True
        Me.typeBook.CheckAlign = System.Drawing.ContentAlignment.TopCenter
        Me.typeBook.Checked = True
        Me.typeBook.Location = New System.Drawing.Point(8, 16)
        Me.typeBook.Name = "typeBook"
        Me.typeBook.Size = New System.Drawing.Size(36, 30)
        Me.typeBook.TabIndex = 6
        Me.typeBook.TabStop = True
        Me.typeBook.Text = "Book"
        Me.typeBook.UseVisualStyleBackColor = True
        '
        'bookCreate
        '
        Me.bookCreate.Location = New System.Drawing.Point(8, 296)
        Me.bookCreate.Name = "bookCreate"
        Me.bookCreate.Size = New System.Drawing.Size(144, 48)
        Me.bookCreate.TabIndex = 9
        Me.bookCreate.TabStop = False
        Me.bookCreate.Text = "Create"
        Me.bookCreate.UseVisualStyleBackColor = True
        '
        'saveBook
        '
        Me.saveBook.AddExtension = False
        '
        'bookLoad
        '
        Me.bookLoad.Location = New System.Drawing.Point(160, 296)
        Me.bookLoad.Name = "bookLoad"
        Me.bookLoad.Size = New System.Drawing.Size(144, 48)
        Me.bookLoad.TabIndex = 10
        Me.bookLoad.TabStop = False
        Me.bookLoad.Text = "Load"
        Me.bookLoad.UseVisualStyleBackColor = True
        '
        'quitApp
        '
        Me.quitApp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.quitApp.Location = New System.Drawing.Point(368, 296)
        Me.quitApp.Name = "quitApp"
        Me.quitApp.Size = New System.Drawing.Size(72, 48)
        Me.quitApp.TabIndex = 11
        Me.quitApp.TabStop = False
        Me.quitApp.Text = "Quit"
        Me.quitApp.UseVisualStyleBackColor = True
        '
        'Tutorial
        '
        Me.Tutorial.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tutorial.Location = New System.Drawing.Point(192, 240)
        Me.Tutorial.Name = "Tutorial"
        Me.Tutorial.Size = New System.Drawing.Size(248, 48)
        Me.Tutorial.TabIndex = 12
        Me.Tutorial.TabStop = False
        Me.Tutorial.Text = "Tutorial"
        Me.Tutorial.UseVisualStyleBackColor = True
        '
        'Book_Create
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(448, 352)
        Me.Controls.Add(Me.Tutorial)
        Me.Controls.Add(Me.quitApp)
        Me.Controls.Add(Me.bookLoad)
        Me.Controls.Add(Me.bookCreate)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "Book_Create"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Create Book"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents fileBrowse As System.Windows.Forms.Button
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents bookFolder As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents bookImage As System.Windows.Forms.TextBox
    Friend WithEvents bookAuthor As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents imageBrowse As System.Windows.Forms.Button
    Friend WithEvents bookTitle As System.Windows.Forms.TextBox
    Friend WithEvents bookNote As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents typePaper As System.Windows.Forms.RadioButton
    Friend WithEvents typeScroll As System.Windows.Forms.RadioButton
    Friend WithEvents typeBook As System.Windows.Forms.RadioButton
    Friend WithEvents bookCreate As System.Windows.Forms.Button
    Friend WithEvents bookName As System.Windows.Forms.TextBox
    Friend WithEvents openBook As System.Windows.Forms.OpenFileDialog
    Friend WithEvents saveBook As System.Windows.Forms.SaveFileDialog
    Friend WithEvents helpName As System.Windows.Forms.Button
    Friend WithEvents helpFolder As System.Windows.Forms.Button
    Friend WithEvents helpImage As System.Windows.Forms.Button
    Friend WithEvents helpAuthor As System.Windows.Forms.Button
    Friend WithEvents helpTitle As System.Windows.Forms.Button
    Friend WithEvents helpNote As System.Windows.Forms.Button
    Friend WithEvents bookLoad As System.Windows.Forms.Button
    Friend WithEvents quitApp As System.Windows.Forms.Button
    Friend WithEvents loadBook As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents maxHeight As System.Windows.Forms.TextBox
    Friend WithEvents maxWidth As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Tutorial As System.Windows.Forms.Button
    Friend WithEvents removeImage As System.Windows.Forms.Button
End Class
