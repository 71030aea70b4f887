<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Change_Book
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.maxHeight = New System.Windows.Forms.TextBox
        Me.maxWidth = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.bookImage = New System.Windows.Forms.TextBox
        Me.bookAuthor = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.changeImage = New System.Windows.Forms.Button
        Me.bookTitle = New System.Windows.Forms.TextBox
        Me.bookNote = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.changeFolder = New System.Windows.Forms.Button
        Me.bookName = New System.Windows.Forms.TextBox
        Me.bookFolder = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.saveBook = New System.Windows.Forms.SaveFileDialog
        Me.openBook = New System.Windows.Forms.OpenFileDialog
        Me.removeImage = New System.Windows.Forms.Button
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(8, 232)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(427, 40)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(207, 34)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "Save Changes"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(216, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(208, 34)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Cancel"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.removeImage)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.maxHeight)
        Me.GroupBox2.Controls.Add(Me.maxWidth)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.bookImage)
        Me.GroupBox2.Controls.Add(Me.bookAuthor)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.changeImage)
        Me.GroupBox2.Controls.Add(Me.bookTitle)
        Me.GroupBox2.Controls.Add(Me.bookNote)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 88)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(432, 136)
        Me.GroupBox2.TabIndex = 13
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Details"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(248, 112)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(16, 21)
        Me.Label8.TabIndex = 82
        Me.Label8.Text = "X"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'maxHeight
        '
        Me.maxHeight.BackColor = System.Drawing.Color.Silver
        Me.maxHeight.Location = New System.Drawing.Point(264, 112)
        Me.maxHeight.Name = "maxHeight"
        Me.maxHeight.ReadOnly = True
        Me.maxHeight.Size = New System.Drawing.Size(64, 20)
        Me.maxHeight.TabIndex = 81
        Me.maxHeight.TabStop = False
        Me.maxHeight.Text = "300"
        '
        'maxWidth
        '
        Me.maxWidth.BackColor = System.Drawing.Color.Silver
        Me.maxWidth.Location = New System.Drawing.Point(184, 112)
        Me.maxWidth.Name = "maxWidth"
        Me.maxWidth.ReadOnly = True
        Me.maxWidth.Size = New System.Drawing.Size(64, 20)
        Me.maxWidth.TabIndex = 80
        Me.maxWidth.TabStop = False
        Me.maxWidth.Text = "200"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(96, 120)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(84, 13)
        Me.Label7.TabIndex = 79
        Me.Label7.Text = "Max Dimensions"
        '
        'bookImage
        '
        Me.bookImage.BackColor = System.Drawing.Color.Silver
        Me.bookImage.Location = New System.Drawing.Point(64, 88)
        Me.bookImage.Name = "bookImage"
        Me.bookImage.ReadOnly = True
        Me.bookImage.Size = New System.Drawing.Size(280, 20)
        Me.bookImage.TabIndex = 0
        Me.bookImage.TabStop = False
        '
        'bookAuthor
        '
        Me.bookAuthor.Location = New System.Drawing.Point(64, 64)
        Me.bookAuthor.Name = "bookAuthor"
        Me.bookAuthor.Size = New System.Drawing.Size(360, 20)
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
        'changeImage
        '
        Me.changeImage.Location = New System.Drawing.Point(344, 88)
        Me.changeImage.Name = "changeImage"
        Me.changeImage.Size = New System.Drawing.Size(64, 24)
        Me.changeImage.TabIndex = 5
        Me.changeImage.Text = "Change"
        Me.changeImage.UseVisualStyleBackColor = True
        '
        'bookTitle
        '
        Me.bookTitle.Location = New System.Drawing.Point(64, 40)
        Me.bookTitle.Name = "bookTitle"
        Me.bookTitle.Size = New System.Drawing.Size(360, 20)
        Me.bookTitle.TabIndex = 3
        '
        'bookNote
        '
        Me.bookNote.Location = New System.Drawing.Point(64, 16)
        Me.bookNote.MaxLength = 100
        Me.bookNote.Name = "bookNote"
        Me.bookNote.Size = New System.Drawing.Size(360, 20)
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
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.changeFolder)
        Me.GroupBox1.Controls.Add(Me.bookName)
        Me.GroupBox1.Controls.Add(Me.bookFolder)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(432, 72)
        Me.GroupBox1.TabIndex = 14
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "File"
        '
        'changeFolder
        '
        Me.changeFolder.Location = New System.Drawing.Point(360, 16)
        Me.changeFolder.Name = "changeFolder"
        Me.changeFolder.Size = New System.Drawing.Size(64, 48)
        Me.changeFolder.TabIndex = 7
        Me.changeFolder.Text = "Change"
        Me.changeFolder.UseVisualStyleBackColor = True
        '
        'bookName
        '
        Me.bookName.BackColor = System.Drawing.Color.Silver
        Me.bookName.Location = New System.Drawing.Point(64, 40)
        Me.bookName.Name = "bookName"
        Me.bookName.ReadOnly = True
        Me.bookName.Size = New System.Drawing.Size(288, 20)
        Me.bookName.TabIndex = 2
        Me.bookName.TabStop = False
        '
        'bookFolder
        '
        Me.bookFolder.BackColor = System.Drawing.Color.Silver
        Me.bookFolder.Location = New System.Drawing.Point(64, 16)
        Me.bookFolder.Name = "bookFolder"
        Me.bookFolder.ReadOnly = True
        Me.bookFolder.Size = New System.Drawing.Size(288, 20)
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
        'saveBook
        '
        Me.saveBook.AddExtension = False
        '
        'removeImage
        '
        Me.removeImage.Location = New System.Drawing.Point(408, 88)
        Me.removeImage.Name = "removeImage"
        Me.removeImage.Size = New System.Drawing.Size(16, 24)
        Me.removeImage.TabIndex = 83
        Me.removeImage.Text = "R"
        Me.removeImage.UseVisualStyleBackColor = True
        '
        'Change_Book
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(447, 280)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Change_Book"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Change Book"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents bookImage As System.Windows.Forms.TextBox
    Friend WithEvents bookAuthor As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents changeImage As System.Windows.Forms.Button
    Friend WithEvents bookTitle As System.Windows.Forms.TextBox
    Friend WithEvents bookNote As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents bookName As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents bookFolder As System.Windows.Forms.TextBox
    Friend WithEvents changeFolder As System.Windows.Forms.Button
    Friend WithEvents saveBook As System.Windows.Forms.SaveFileDialog
    Friend WithEvents openBook As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents maxHeight As System.Windows.Forms.TextBox
    Friend WithEvents maxWidth As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents removeImage As System.Windows.Forms.Button
End Class
