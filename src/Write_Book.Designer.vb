Partial Class Write_Book
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lineLength14 = New System.Windows.Forms.Label()
        Me.lineLength13 = New System.Windows.Forms.Label()
        Me.lineLength12 = New System.Windows.Forms.Label()
        Me.lineLength11 = New System.Windows.Forms.Label()
        Me.lineLength10 = New System.Windows.Forms.Label()
        Me.lineLength09 = New System.Windows.Forms.Label()
        Me.lineLength08 = New System.Windows.Forms.Label()
        Me.lineLength07 = New System.Windows.Forms.Label()
        Me.lineLength06 = New System.Windows.Forms.Label()
        Me.lineLength05 = New System.Windows.Forms.Label()
        Me.lineLength04 = New System.Windows.Forms.Label()
        Me.lineLength03 = New System.Windows.Forms.Label()
        Me.lineLength02 = New System.Windows.Forms.Label()
        Me.lineLength01 = New System.Windows.Forms.Label()
        Me.addPage = New System.Windows.Forms.Button()
        Me.lastPage = New System.Windows.Forms.Button()
        Me.nextPage = New System.Windows.Forms.Button()
        Me.helpImage1 = New System.Windows.Forms.Button()
        Me.prevPage = New System.Windows.Forms.Button()
        Me.firstPage = New System.Windows.Forms.Button()
        Me.removeImage14 = New System.Windows.Forms.Button()
        Me.addImage14 = New System.Windows.Forms.Button()
        Me.removeImage13 = New System.Windows.Forms.Button()
        Me.addImage13 = New System.Windows.Forms.Button()
        Me.removeImage12 = New System.Windows.Forms.Button()
        Me.addImage12 = New System.Windows.Forms.Button()
        Me.removeImage11 = New System.Windows.Forms.Button()
        Me.addImage11 = New System.Windows.Forms.Button()
        Me.removeImage9 = New System.Windows.Forms.Button()
        Me.addImage9 = New System.Windows.Forms.Button()
        Me.removeImage10 = New System.Windows.Forms.Button()
        Me.addImage10 = New System.Windows.Forms.Button()
        Me.removeImage8 = New System.Windows.Forms.Button()
        Me.addImage8 = New System.Windows.Forms.Button()
        Me.removeImage7 = New System.Windows.Forms.Button()
        Me.addImage7 = New System.Windows.Forms.Button()
        Me.removeImage6 = New System.Windows.Forms.Button()
        Me.addImage6 = New System.Windows.Forms.Button()
        Me.removeImage5 = New System.Windows.Forms.Button()
        Me.addImage5 = New System.Windows.Forms.Button()
        Me.removeImage3 = New System.Windows.Forms.Button()
        Me.addImage3 = New System.Windows.Forms.Button()
        Me.removeImage2 = New System.Windows.Forms.Button()
        Me.addImage2 = New System.Windows.Forms.Button()
        Me.removeImage1 = New System.Windows.Forms.Button()
        Me.addImage1 = New System.Windows.Forms.Button()
        Me.removeImage4 = New System.Windows.Forms.Button()
        Me.addImage4 = New System.Windows.Forms.Button()
        Me.Line14 = New System.Windows.Forms.TextBox()
        Me.Line13 = New System.Windows.Forms.TextBox()
        Me.Line12 = New System.Windows.Forms.TextBox()
        Me.Line11 = New System.Windows.Forms.TextBox()
        Me.Line10 = New System.Windows.Forms.TextBox()
        Me.Line09 = New System.Windows.Forms.TextBox()
        Me.Line08 = New System.Windows.Forms.TextBox()
        Me.Line07 = New System.Windows.Forms.TextBox()
        Me.Line06 = New System.Windows.Forms.TextBox()
        Me.Line05 = New System.Windows.Forms.TextBox()
        Me.Line04 = New System.Windows.Forms.TextBox()
        Me.Line03 = New System.Windows.Forms.TextBox()
        Me.Line02 = New System.Windows.Forms.TextBox()
        Me.Line01 = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.previewHelp = New System.Windows.Forms.Button()
        Me.filePreview = New System.Windows.Forms.TextBox()
        Me.newBook = New System.Windows.Forms.Button()
        Me.quitApp = New System.Windows.Forms.Button()
        Me.openImage = New System.Windows.Forms.OpenFileDialog()
        Me.baseChange = New System.Windows.Forms.Button()
        Me.Tutorial = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.bookRefresh = New System.Windows.Forms.Button()
        Me.bookSave = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Instructions = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        'GroupBox1
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.lineLength14)
        Me.GroupBox1.Controls.Add(Me.lineLength13)
        Me.GroupBox1.Controls.Add(Me.lineLength12)
        Me.GroupBox1.Controls.Add(Me.lineLength11)
        Me.GroupBox1.Controls.Add(Me.lineLength10)
        Me.GroupBox1.Controls.Add(Me.lineLength09)
        Me.GroupBox1.Controls.Add(Me.lineLength08)
        Me.GroupBox1.Controls.Add(Me.lineLength07)
        Me.GroupBox1.Controls.Add(Me.lineLength06)
        Me.GroupBox1.Controls.Add(Me.lineLength05)
        Me.GroupBox1.Controls.Add(Me.lineLength04)
        Me.GroupBox1.Controls.Add(Me.lineLength03)
        Me.GroupBox1.Controls.Add(Me.lineLength02)
        Me.GroupBox1.Controls.Add(Me.lineLength01)
        Me.GroupBox1.Controls.Add(Me.addPage)
        Me.GroupBox1.Controls.Add(Me.lastPage)
        Me.GroupBox1.Controls.Add(Me.nextPage)
        Me.GroupBox1.Controls.Add(Me.helpImage1)
        Me.GroupBox1.Controls.Add(Me.prevPage)
        Me.GroupBox1.Controls.Add(Me.firstPage)
        Me.GroupBox1.Controls.Add(Me.removeImage14)
        Me.GroupBox1.Controls.Add(Me.addImage14)
        Me.GroupBox1.Controls.Add(Me.removeImage13)
        Me.GroupBox1.Controls.Add(Me.addImage13)
        Me.GroupBox1.Controls.Add(Me.removeImage12)
        Me.GroupBox1.Controls.Add(Me.addImage12)
        Me.GroupBox1.Controls.Add(Me.removeImage11)
        Me.GroupBox1.Controls.Add(Me.addImage11)
        Me.GroupBox1.Controls.Add(Me.removeImage9)
        Me.GroupBox1.Controls.Add(Me.addImage9)
        Me.GroupBox1.Controls.Add(Me.removeImage10)
        Me.GroupBox1.Controls.Add(Me.addImage10)
        Me.GroupBox1.Controls.Add(Me.removeImage8)
        Me.GroupBox1.Controls.Add(Me.addImage8)
        Me.GroupBox1.Controls.Add(Me.removeImage7)
        Me.GroupBox1.Controls.Add(Me.addImage7)
        Me.GroupBox1.Controls.Add(Me.removeImage6)
        Me.GroupBox1.Controls.Add(Me.addImage6)
        Me.GroupBox1.Controls.Add(Me.removeImage5)
        Me.GroupBox1.Controls.Add(Me.addImage5)
        Me.GroupBox1.Controls.Add(Me.removeImage3)
        Me.GroupBox1.Controls.Add(Me.addImage3)
        Me.GroupBox1.Controls.Add(Me.removeImage2)
        Me.GroupBox1.Controls.Add(Me.addImage2)
        Me.GroupBox1.Controls.Add(Me.removeImage1)
        Me.GroupBox1.Controls.Add(Me.addImage1)
        Me.GroupBox1.Controls.Add(Me.removeImage4)
        Me.GroupBox1.Controls.Add(Me.addImage4)
        Me.GroupBox1.Controls.Add(Me.Line14)
        Me.GroupBox1.Controls.Add(Me.Line13)
        Me.GroupBox1.Controls.Add(Me.Line12)
        Me.GroupBox1.Controls.Add(Me.Line11)
        Me.GroupBox1.Controls.Add(Me.Line10)
        Me.GroupBox1.Controls.Add(Me.Line09)
        Me.GroupBox1.Controls.Add(Me.Line08)
        Me.GroupBox1.Controls.Add(Me.Line07)
        Me.GroupBox1.Controls.Add(Me.Line06)
        Me.GroupBox1.Controls.Add(Me.Line05)
        Me.GroupBox1.Controls.Add(Me.Line04)
        Me.GroupBox1.Controls.Add(Me.Line03)
        Me.GroupBox1.Controls.Add(Me.Line02)
        Me.GroupBox1.Controls.Add(Me.Line01)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(9, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(527, 408)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "New Page"
        'Label1
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(41, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 17)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Line 01"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label15
        Me.Label15.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(40, 328)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(55, 17)
        Me.Label15.TabIndex = 28
        Me.Label15.Text = "Line 14"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label14
        Me.Label14.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(40, 304)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(55, 17)
        Me.Label14.TabIndex = 26
        Me.Label14.Text = "Line 13"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label13
        Me.Label13.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(40, 280)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(55, 17)
        Me.Label13.TabIndex = 24
        Me.Label13.Text = "Line 12"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label12
        Me.Label12.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(40, 256)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(55, 17)
        Me.Label12.TabIndex = 22
        Me.Label12.Text = "Line 11"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label11
        Me.Label11.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(40, 232)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(55, 17)
        Me.Label11.TabIndex = 20
        Me.Label11.Text = "Line 10"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label10
        Me.Label10.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(40, 209)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(55, 17)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "Line 09"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label9
        Me.Label9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(40, 184)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(55, 17)
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "Line 08"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label8
        Me.Label8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(40, 160)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(55, 17)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "Line 07"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label7
        Me.Label7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(40, 136)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(55, 17)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Line 06"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label6
        Me.Label6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(40, 112)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(55, 17)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Line 05"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label4
        Me.Label4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(41, 88)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(55, 17)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Line 04"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label3
        Me.Label3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(41, 64)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(55, 17)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Line 03"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label2
        Me.Label2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(41, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(55, 17)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Line 02"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'lineLength14
        Me.lineLength14.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lineLength14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lineLength14.Location = New System.Drawing.Point(8, 328)
        Me.lineLength14.Name = "lineLength14"
        Me.lineLength14.Size = New System.Drawing.Size(40, 16)
        Me.lineLength14.TabIndex = 81
        Me.lineLength14.Text = "(34)"
        Me.lineLength14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'lineLength13
        Me.lineLength13.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lineLength13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lineLength13.Location = New System.Drawing.Point(8, 304)
        Me.lineLength13.Name = "lineLength13"
        Me.lineLength13.Size = New System.Drawing.Size(40, 16)
        Me.lineLength13.TabIndex = 80
        Me.lineLength13.Text = "(34)"
        Me.lineLength13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'lineLength12
        Me.lineLength12.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lineLength12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lineLength12.Location = New System.Drawing.Point(8, 280)
        Me.lineLength12.Name = "lineLength12"
        Me.lineLength12.Size = New System.Drawing.Size(40, 16)
        Me.lineLength12.TabIndex = 79
        Me.lineLength12.Text = "(34)"
        Me.lineLength12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'lineLength11
        Me.lineLength11.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lineLength11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lineLength11.Location = New System.Drawing.Point(8, 256)
        Me.lineLength11.Name = "lineLength11"
        Me.lineLength11.Size = New System.Drawing.Size(40, 16)
        Me.lineLength11.TabIndex = 78
        Me.lineLength11.Text = "(34)"
        Me.lineLength11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'lineLength10
        Me.lineLength10.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lineLength10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lineLength10.Location = New System.Drawing.Point(8, 232)
        Me.lineLength10.Name = "lineLength10"
        Me.lineLength10.Size = New System.Drawing.Size(40, 16)
        Me.lineLength10.TabIndex = 77
        Me.lineLength10.Text = "(34)"
        Me.lineLength10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'lineLength09
        Me.lineLength09.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lineLength09.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lineLength09.Location = New System.Drawing.Point(8, 208)
        Me.lineLength09.Name = "lineLength09"
        Me.lineLength09.Size = New System.Drawing.Size(40, 16)
        Me.lineLength09.TabIndex = 76
        Me.lineLength09.Text = "(34)"
        Me.lineLength09.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'lineLength08
        Me.lineLength08.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lineLength08.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lineLength08.Location = New System.Drawing.Point(8, 184)
        Me.lineLength08.Name = "lineLength08"
        Me.lineLength08.Size = New System.Drawing.Size(40, 16)
        Me.lineLength08.TabIndex = 75
        Me.lineLength08.Text = "(34)"
        Me.lineLength08.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'lineLength07
        Me.lineLength07.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lineLength07.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lineLength07.Location = New System.Drawing.Point(8, 160)
        Me.lineLength07.Name = "lineLength07"
        Me.lineLength07.Size = New System.Drawing.Size(40, 16)
        Me.lineLength07.TabIndex = 74
        Me.lineLength07.Text = "(34)"
        Me.lineLength07.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'lineLength06
        Me.lineLength06.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lineLength06.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lineLength06.Location = New System.Drawing.Point(8, 136)
        Me.lineLength06.Name = "lineLength06"
        Me.lineLength06.Size = New System.Drawing.Size(40, 16)
        Me.lineLength06.TabIndex = 73
        Me.lineLength06.Text = "(34)"
        Me.lineLength06.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'lineLength05
        Me.lineLength05.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lineLength05.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lineLength05.Location = New System.Drawing.Point(8, 112)
        Me.lineLength05.Name = "lineLength05"
        Me.lineLength05.Size = New System.Drawing.Size(40, 16)
        Me.lineLength05.TabIndex = 72
        Me.lineLength05.Text = "(34)"
        Me.lineLength05.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'lineLength04
        Me.lineLength04.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lineLength04.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lineLength04.Location = New System.Drawing.Point(8, 88)
        Me.lineLength04.Name = "lineLength04"
        Me.lineLength04.Size = New System.Drawing.Size(40, 16)
        Me.lineLength04.TabIndex = 71
        Me.lineLength04.Text = "(34)"
        Me.lineLength04.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'lineLength03
        Me.lineLength03.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lineLength03.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lineLength03.Location = New System.Drawing.Point(8, 64)
        Me.lineLength03.Name = "lineLength03"
        Me.lineLength03.Size = New System.Drawing.Size(40, 16)
        Me.lineLength03.TabIndex = 70
        Me.lineLength03.Text = "(34)"
        Me.lineLength03.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'lineLength02
        Me.lineLength02.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lineLength02.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lineLength02.Location = New System.Drawing.Point(8, 40)
        Me.lineLength02.Name = "lineLength02"
        Me.lineLength02.Size = New System.Drawing.Size(40, 16)
        Me.lineLength02.TabIndex = 69
        Me.lineLength02.Text = "(34)"
        Me.lineLength02.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'lineLength01
        Me.lineLength01.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lineLength01.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lineLength01.Location = New System.Drawing.Point(8, 16)
        Me.lineLength01.Name = "lineLength01"
        Me.lineLength01.Size = New System.Drawing.Size(40, 16)
        Me.lineLength01.TabIndex = 68
        Me.lineLength01.Text = "(34)"
        Me.lineLength01.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'addPage
        Me.addPage.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.addPage.Location = New System.Drawing.Point(192, 360)
        Me.addPage.Name = "addPage"
        Me.addPage.Size = New System.Drawing.Size(144, 40)
        Me.addPage.TabIndex = 15
        Me.addPage.Text = "Add Page" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Initialize Changes)"
        Me.addPage.UseVisualStyleBackColor = True
        'lastPage
        Me.lastPage.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lastPage.Location = New System.Drawing.Point(440, 360)
        Me.lastPage.Name = "lastPage"
        Me.lastPage.Size = New System.Drawing.Size(79, 40)
        Me.lastPage.TabIndex = 12
        Me.lastPage.TabStop = False
        Me.lastPage.Text = "Last Page" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & ">>"
        Me.lastPage.UseVisualStyleBackColor = True
        'nextPage
        Me.nextPage.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nextPage.Location = New System.Drawing.Point(344, 360)
        Me.nextPage.Name = "nextPage"
        Me.nextPage.Size = New System.Drawing.Size(88, 40)
        Me.nextPage.TabIndex = 1
        Me.nextPage.TabStop = False
        Me.nextPage.Text = "Next Page" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & ">"
        Me.nextPage.UseVisualStyleBackColor = True
        'helpImage1
        Me.helpImage1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.helpImage1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.helpImage1.FlatAppearance.BorderSize = 0
        Me.helpImage1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.helpImage1.Font = New System.Drawing.Font("Times New Roman", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.helpImage1.Location = New System.Drawing.Point(503, 16)
        Me.helpImage1.Margin = New System.Windows.Forms.Padding(0)
        Me.helpImage1.Name = "helpImage1"
        Me.helpImage1.Size = New System.Drawing.Size(16, 328)
        Me.helpImage1.TabIndex = 67
        Me.helpImage1.TabStop = False
        Me.helpImage1.Text = "?"
        Me.helpImage1.UseVisualStyleBackColor = True
        'prevPage
        Me.prevPage.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.prevPage.Location = New System.Drawing.Point(96, 360)
        Me.prevPage.Name = "prevPage"
        Me.prevPage.Size = New System.Drawing.Size(87, 40)
        Me.prevPage.TabIndex = 8
        Me.prevPage.TabStop = False
        Me.prevPage.Text = "Prev Page" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "<"
        Me.prevPage.UseVisualStyleBackColor = True
        'firstPage
        Me.firstPage.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.firstPage.Location = New System.Drawing.Point(8, 360)
        Me.firstPage.Name = "firstPage"
        Me.firstPage.Size = New System.Drawing.Size(79, 40)
        Me.firstPage.TabIndex = 15
        Me.firstPage.TabStop = False
        Me.firstPage.Text = "First Page" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "<<"
        Me.firstPage.UseVisualStyleBackColor = True
        'removeImage14
        Me.removeImage14.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.removeImage14.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.removeImage14.Enabled = False
        Me.removeImage14.FlatAppearance.BorderSize = 0
        Me.removeImage14.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.removeImage14.Font = New System.Drawing.Font("Times New Roman", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.removeImage14.Location = New System.Drawing.Point(487, 328)
        Me.removeImage14.Margin = New System.Windows.Forms.Padding(0)
        Me.removeImage14.Name = "removeImage14"
        Me.removeImage14.Size = New System.Drawing.Size(16, 16)
        Me.removeImage14.TabIndex = 66
        Me.removeImage14.TabStop = False
        Me.removeImage14.Text = "R"
        Me.removeImage14.UseVisualStyleBackColor = True
        'addImage14
        Me.addImage14.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.addImage14.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.addImage14.FlatAppearance.BorderSize = 0
        Me.addImage14.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.addImage14.Font = New System.Drawing.Font("Times New Roman", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.addImage14.Location = New System.Drawing.Point(471, 328)
        Me.addImage14.Margin = New System.Windows.Forms.Padding(0)
        Me.addImage14.Name = "addImage14"
        Me.addImage14.Size = New System.Drawing.Size(16, 16)
        Me.addImage14.TabIndex = 65
        Me.addImage14.TabStop = False
        Me.addImage14.Text = "I"
        Me.addImage14.UseVisualStyleBackColor = True
        'removeImage13
        Me.removeImage13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.removeImage13.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.removeImage13.Enabled = False
        Me.removeImage13.FlatAppearance.BorderSize = 0
        Me.removeImage13.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.removeImage13.Font = New System.Drawing.Font("Times New Roman", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.removeImage13.Location = New System.Drawing.Point(487, 304)
        Me.removeImage13.Margin = New System.Windows.Forms.Padding(0)
        Me.removeImage13.Name = "removeImage13"
        Me.removeImage13.Size = New System.Drawing.Size(16, 16)
        Me.removeImage13.TabIndex = 64
        Me.removeImage13.TabStop = False
        Me.removeImage13.Text = "R"
        Me.removeImage13.UseVisualStyleBackColor = True
        'addImage13
        Me.addImage13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.addImage13.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.addImage13.FlatAppearance.BorderSize = 0
        Me.addImage13.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.addImage13.Font = New System.Drawing.Font("Times New Roman", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.addImage13.Location = New System.Drawing.Point(471, 304)
        Me.addImage13.Margin = New System.Windows.Forms.Padding(0)
        Me.addImage13.Name = "addImage13"
        Me.addImage13.Size = New System.Drawing.Size(16, 16)
        Me.addImage13.TabIndex = 63
        Me.addImage13.TabStop = False
        Me.addImage13.Text = "I"
        Me.addImage13.UseVisualStyleBackColor = True
        'removeImage12
        Me.removeImage12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.removeImage12.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.removeImage12.Enabled = False
        Me.removeImage12.FlatAppearance.BorderSize = 0
        Me.removeImage12.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.removeImage12.Font = New System.Drawing.Font("Times New Roman", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.removeImage12.Location = New System.Drawing.Point(487, 280)
        Me.removeImage12.Margin = New System.Windows.Forms.Padding(0)
        Me.removeImage12.Name = "removeImage12"
        Me.removeImage12.Size = New System.Drawing.Size(16, 16)
        Me.removeImage12.TabIndex = 62
        Me.removeImage12.TabStop = False
        Me.removeImage12.Text = "R"
        Me.removeImage12.UseVisualStyleBackColor = True
        'addImage12
        Me.addImage12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.addImage12.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.addImage12.FlatAppearance.BorderSize = 0
        Me.addImage12.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.addImage12.Font = New System.Drawing.Font("Times New Roman", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.addImage12.Location = New System.Drawing.Point(471, 280)
        Me.addImage12.Margin = New System.Windows.Forms.Padding(0)
        Me.addImage12.Name = "addImage12"
        Me.addImage12.Size = New System.Drawing.Size(16, 16)
        Me.addImage12.TabIndex = 61
        Me.addImage12.TabStop = False
        Me.addImage12.Text = "I"
        Me.addImage12.UseVisualStyleBackColor = True
        'removeImage11
        Me.removeImage11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.removeImage11.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.removeImage11.Enabled = False
        Me.removeImage11.FlatAppearance.BorderSize = 0
        Me.removeImage11.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.removeImage11.Font = New System.Drawing.Font("Times New Roman", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.removeImage11.Location = New System.Drawing.Point(487, 256)
        Me.removeImage11.Margin = New System.Windows.Forms.Padding(0)
        Me.removeImage11.Name = "removeImage11"
        Me.removeImage11.Size = New System.Drawing.Size(16, 16)
        Me.removeImage11.TabIndex = 60
        Me.removeImage11.TabStop = False
        Me.removeImage11.Text = "R"
        Me.removeImage11.UseVisualStyleBackColor = True
        'addImage11
        Me.addImage11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.addImage11.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.addImage11.FlatAppearance.BorderSize = 0
        Me.addImage11.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.addImage11.Font = New System.Drawing.Font("Times New Roman", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.addImage11.Location = New System.Drawing.Point(471, 256)
        Me.addImage11.Margin = New System.Windows.Forms.Padding(0)
        Me.addImage11.Name = "addImage11"
        Me.addImage11.Size = New System.Drawing.Size(16, 16)
        Me.addImage11.TabIndex = 59
        Me.addImage11.TabStop = False
        Me.addImage11.Text = "I"
        Me.addImage11.UseVisualStyleBackColor = True
        'removeImage9
        Me.removeImage9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.removeImage9.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.removeImage9.Enabled = False
        Me.removeImage9.FlatAppearance.BorderSize = 0
        Me.removeImage9.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.removeImage9.Font = New System.Drawing.Font("Times New Roman", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.removeImage9.Location = New System.Drawing.Point(487, 208)
        Me.removeImage9.Margin = New System.Windows.Forms.Padding(0)
        Me.removeImage9.Name = "removeImage9"
        Me.removeImage9.Size = New System.Drawing.Size(16, 16)
        Me.removeImage9.TabIndex = 58
        Me.removeImage9.TabStop = False
        Me.removeImage9.Text = "R"
        Me.removeImage9.UseVisualStyleBackColor = True
        'addImage9
        Me.addImage9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.addImage9.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.addImage9.FlatAppearance.BorderSize = 0
        Me.addImage9.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.addImage9.Font = New System.Drawing.Font("Times New Roman", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.addImage9.Location = New System.Drawing.Point(471, 208)
        Me.addImage9.Margin = New System.Windows.Forms.Padding(0)
        Me.addImage9.Name = "addImage9"
        Me.addImage9.Size = New System.Drawing.Size(16, 16)
        Me.addImage9.TabIndex = 57
        Me.addImage9.TabStop = False
        Me.addImage9.Text = "I"
        Me.addImage9.UseVisualStyleBackColor = True
        'removeImage10
        Me.removeImage10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.removeImage10.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.removeImage10.Enabled = False
        Me.removeImage10.FlatAppearance.BorderSize = 0
        Me.removeImage10.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.removeImage10.Font = New System.Drawing.Font("Times New Roman", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.removeImage10.Location = New System.Drawing.Point(487, 232)
        Me.removeImage10.Margin = New System.Windows.Forms.Padding(0)
        Me.removeImage10.Name = "removeImage10"
        Me.removeImage10.Size = New System.Drawing.Size(16, 16)
        Me.removeImage10.TabIndex = 56
        Me.removeImage10.TabStop = False
        Me.removeImage10.Text = "R"
        Me.removeImage10.UseVisualStyleBackColor = True
        'addImage10
        Me.addImage10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.addImage10.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.addImage10.FlatAppearance.BorderSize = 0
        Me.addImage10.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.addImage10.Font = New System.Drawing.Font("Times New Roman", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.addImage10.Location = New System.Drawing.Point(471, 232)
        Me.addImage10.Margin = New System.Windows.Forms.Padding(0)
        Me.addImage10.Name = "addImage10"
        Me.addImage10.Size = New System.Drawing.Size(16, 16)
        Me.addImage10.TabIndex = 55
        Me.addImage10.TabStop = False
        Me.addImage10.Text = "I"
        Me.addImage10.UseVisualStyleBackColor = True
        'removeImage8
        Me.removeImage8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.removeImage8.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.removeImage8.Enabled = False
        Me.removeImage8.FlatAppearance.BorderSize = 0
        Me.removeImage8.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.removeImage8.Font = New System.Drawing.Font("Times New Roman", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.removeImage8.Location = New System.Drawing.Point(487, 184)
        Me.removeImage8.Margin = New System.Windows.Forms.Padding(0)
        Me.removeImage8.Name = "removeImage8"
        Me.removeImage8.Size = New System.Drawing.Size(16, 16)
        Me.removeImage8.TabIndex = 54
        Me.removeImage8.TabStop = False
        Me.removeImage8.Text = "R"
        Me.removeImage8.UseVisualStyleBackColor = True
        'addImage8
        Me.addImage8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.addImage8.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.addImage8.FlatAppearance.BorderSize = 0
        Me.addImage8.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.addImage8.Font = New System.Drawing.Font("Times New Roman", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.addImage8.Location = New System.Drawing.Point(471, 184)
        Me.addImage8.Margin = New System.Windows.Forms.Padding(0)
        Me.addImage8.Name = "addImage8"
        Me.addImage8.Size = New System.Drawing.Size(16, 16)
        Me.addImage8.TabIndex = 53
        Me.addImage8.TabStop = False
        Me.addImage8.Text = "I"
        Me.addImage8.UseVisualStyleBackColor = True
        'removeImage7
        Me.removeImage7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.removeImage7.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.removeImage7.Enabled = False
        Me.removeImage7.FlatAppearance.BorderSize = 0
        Me.removeImage7.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.removeImage7.Font = New System.Drawing.Font("Times New Roman", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.removeImage7.Location = New System.Drawing.Point(487, 160)
        Me.removeImage7.Margin = New System.Windows.Forms.Padding(0)
        Me.removeImage7.Name = "removeImage7"
        Me.removeImage7.Size = New System.Drawing.Size(16, 16)
        Me.removeImage7.TabIndex = 52
        Me.removeImage7.TabStop = False
        Me.removeImage7.Text = "R"
        Me.removeImage7.UseVisualStyleBackColor = True
        'addImage7
        Me.addImage7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.addImage7.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.addImage7.FlatAppearance.BorderSize = 0
        Me.addImage7.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.addImage7.Font = New System.Drawing.Font("Times New Roman", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.addImage7.Location = New System.Drawing.Point(471, 160)
        Me.addImage7.Margin = New System.Windows.Forms.Padding(0)
        Me.addImage7.Name = "addImage7"
        Me.addImage7.Size = New System.Drawing.Size(16, 16)
        Me.addImage7.TabIndex = 51
        Me.addImage7.TabStop = False
        Me.addImage7.Text = "I"
        Me.addImage7.UseVisualStyleBackColor = True
        'removeImage6
        Me.removeImage6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.removeImage6.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.removeImage6.Enabled = False
        Me.removeImage6.FlatAppearance.BorderSize = 0
        Me.removeImage6.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.removeImage6.Font = New System.Drawing.Font("Times New Roman", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.removeImage6.Location = New System.Drawing.Point(487, 136)
        Me.removeImage6.Margin = New System.Windows.Forms.Padding(0)
        Me.removeImage6.Name = "removeImage6"
        Me.removeImage6.Size = New System.Drawing.Size(16, 16)
        Me.removeImage6.TabIndex = 50
        Me.removeImage6.TabStop = False
        Me.removeImage6.Text = "R"
        Me.removeImage6.UseVisualStyleBackColor = True
        'addImage6
        Me.addImage6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.addImage6.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.addImage6.FlatAppearance.BorderSize = 0
        Me.addImage6.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.addImage6.Font = New System.Drawing.Font("Times New Roman", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.addImage6.Location = New System.Drawing.Point(471, 136)
        Me.addImage6.Margin = New System.Windows.Forms.Padding(0)
        Me.addImage6.Name = "addImage6"
        Me.addImage6.Size = New System.Drawing.Size(16, 16)
        Me.addImage6.TabIndex = 49
        Me.addImage6.TabStop = False
        Me.addImage6.Text = "I"
        Me.addImage6.UseVisualStyleBackColor = True
        'removeImage5
        Me.removeImage5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.removeImage5.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.removeImage5.Enabled = False
        Me.removeImage5.FlatAppearance.BorderSize = 0
        Me.removeImage5.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.removeImage5.Font = New System.Drawing.Font("Times New Roman", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.removeImage5.Location = New System.Drawing.Point(487, 112)
        Me.removeImage5.Margin = New System.Windows.Forms.Padding(0)
        Me.removeImage5.Name = "removeImage5"
        Me.removeImage5.Size = New System.Drawing.Size(16, 16)
        Me.removeImage5.TabIndex = 48
        Me.removeImage5.TabStop = False
        Me.removeImage5.Text = "R"
        Me.removeImage5.UseVisualStyleBackColor = True
        'addImage5
        Me.addImage5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.addImage5.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.addImage5.FlatAppearance.BorderSize = 0
        Me.addImage5.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.addImage5.Font = New System.Drawing.Font("Times New Roman", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.addImage5.Location = New System.Drawing.Point(471, 112)
        Me.addImage5.Margin = New System.Windows.Forms.Padding(0)
        Me.addImage5.Name = "addImage5"
        Me.addImage5.Size = New System.Drawing.Size(16, 16)
        Me.addImage5.TabIndex = 47
        Me.addImage5.TabStop = False
        Me.addImage5.Text = "I"
        Me.addImage5.UseVisualStyleBackColor = True
        'removeImage3
        Me.removeImage3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.removeImage3.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.removeImage3.Enabled = False
        Me.removeImage3.FlatAppearance.BorderSize = 0
        Me.removeImage3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.removeImage3.Font = New System.Drawing.Font("Times New Roman", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.removeImage3.Location = New System.Drawing.Point(487, 64)
        Me.removeImage3.Margin = New System.Windows.Forms.Padding(0)
        Me.removeImage3.Name = "removeImage3"
        Me.removeImage3.Size = New System.Drawing.Size(16, 16)
        Me.removeImage3.TabIndex = 9
        Me.removeImage3.TabStop = False
        Me.removeImage3.Text = "R"
        Me.removeImage3.UseVisualStyleBackColor = True
        'addImage3
        Me.addImage3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.addImage3.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.addImage3.FlatAppearance.BorderSize = 0
        Me.addImage3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.addImage3.Font = New System.Drawing.Font("Times New Roman", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.addImage3.Location = New System.Drawing.Point(471, 64)
        Me.addImage3.Margin = New System.Windows.Forms.Padding(0)
        Me.addImage3.Name = "addImage3"
        Me.addImage3.Size = New System.Drawing.Size(16, 16)
        Me.addImage3.TabIndex = 8
        Me.addImage3.TabStop = False
        Me.addImage3.Text = "I"
        Me.addImage3.UseVisualStyleBackColor = True
        'removeImage2
        Me.removeImage2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.removeImage2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.removeImage2.Enabled = False
        Me.removeImage2.FlatAppearance.BorderSize = 0
        Me.removeImage2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.removeImage2.Font = New System.Drawing.Font("Times New Roman", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.removeImage2.Location = New System.Drawing.Point(487, 40)
        Me.removeImage2.Margin = New System.Windows.Forms.Padding(0)
        Me.removeImage2.Name = "removeImage2"
        Me.removeImage2.Size = New System.Drawing.Size(16, 16)
        Me.removeImage2.TabIndex = 6
        Me.removeImage2.TabStop = False
        Me.removeImage2.Text = "R"
        Me.removeImage2.UseVisualStyleBackColor = True
        'addImage2
        Me.addImage2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.addImage2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.addImage2.FlatAppearance.BorderSize = 0
        Me.addImage2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.addImage2.Font = New System.Drawing.Font("Times New Roman", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.addImage2.Location = New System.Drawing.Point(471, 40)
        Me.addImage2.Margin = New System.Windows.Forms.Padding(0)
        Me.addImage2.Name = "addImage2"
        Me.addImage2.Size = New System.Drawing.Size(16, 16)
        Me.addImage2.TabIndex = 5
        Me.addImage2.TabStop = False
        Me.addImage2.Text = "I"
        Me.addImage2.UseVisualStyleBackColor = True
        'removeImage1
        Me.removeImage1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.removeImage1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.removeImage1.Enabled = False
        Me.removeImage1.FlatAppearance.BorderSize = 0
        Me.removeImage1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.removeImage1.Font = New System.Drawing.Font("Times New Roman", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.removeImage1.Location = New System.Drawing.Point(487, 16)
        Me.removeImage1.Margin = New System.Windows.Forms.Padding(0)
        Me.removeImage1.Name = "removeImage1"
        Me.removeImage1.Size = New System.Drawing.Size(16, 16)
        Me.removeImage1.TabIndex = 3
        Me.removeImage1.TabStop = False
        Me.removeImage1.Text = "R"
        Me.removeImage1.UseVisualStyleBackColor = True
        'addImage1
        Me.addImage1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.addImage1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.addImage1.FlatAppearance.BorderSize = 0
        Me.addImage1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.addImage1.Font = New System.Drawing.Font("Times New Roman", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.addImage1.Location = New System.Drawing.Point(471, 16)
        Me.addImage1.Margin = New System.Windows.Forms.Padding(0)
        Me.addImage1.Name = "addImage1"
        Me.addImage1.Size = New System.Drawing.Size(16, 16)
        Me.addImage1.TabIndex = 2
        Me.addImage1.TabStop = False
        Me.addImage1.Text = "I"
        Me.addImage1.UseVisualStyleBackColor = True
        'removeImage4
        Me.removeImage4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.removeImage4.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.removeImage4.Enabled = False
        Me.removeImage4.FlatAppearance.BorderSize = 0
        Me.removeImage4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.removeImage4.Font = New System.Drawing.Font("Times New Roman", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.removeImage4.Location = New System.Drawing.Point(487, 88)
        Me.removeImage4.Margin = New System.Windows.Forms.Padding(0)
        Me.removeImage4.Name = "removeImage4"
        Me.removeImage4.Size = New System.Drawing.Size(16, 16)
        Me.removeImage4.TabIndex = 12
        Me.removeImage4.TabStop = False
        Me.removeImage4.Text = "R"
        Me.removeImage4.UseVisualStyleBackColor = True
        'addImage4
        Me.addImage4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.addImage4.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.addImage4.FlatAppearance.BorderSize = 0
        Me.addImage4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.addImage4.Font = New System.Drawing.Font("Times New Roman", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.addImage4.Location = New System.Drawing.Point(471, 88)
        Me.addImage4.Margin = New System.Windows.Forms.Padding(0)
        Me.addImage4.Name = "addImage4"
        Me.addImage4.Size = New System.Drawing.Size(16, 16)
        Me.addImage4.TabIndex = 11
        Me.addImage4.TabStop = False
        Me.addImage4.Text = "I"
        Me.addImage4.UseVisualStyleBackColor = True
        'Line14
        Me.Line14.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Line14.Location = New System.Drawing.Point(96, 328)
        Me.Line14.Name = "Line14"
        Me.Line14.Size = New System.Drawing.Size(371, 20)
        Me.Line14.TabIndex = 14
        'Line13
        Me.Line13.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Line13.Location = New System.Drawing.Point(96, 304)
        Me.Line13.Name = "Line13"
        Me.Line13.Size = New System.Drawing.Size(371, 20)
        Me.Line13.TabIndex = 13
        'Line12
        Me.Line12.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Line12.Location = New System.Drawing.Point(96, 280)
        Me.Line12.Name = "Line12"
        Me.Line12.Size = New System.Drawing.Size(371, 20)
        Me.Line12.TabIndex = 12
        'Line11
        Me.Line11.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Line11.Location = New System.Drawing.Point(96, 256)
        Me.Line11.Name = "Line11"
        Me.Line11.Size = New System.Drawing.Size(371, 20)
        Me.Line11.TabIndex = 11
        'Line10
        Me.Line10.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Line10.Location = New System.Drawing.Point(96, 232)
        Me.Line10.Name = "Line10"
        Me.Line10.Size = New System.Drawing.Size(371, 20)
        Me.Line10.TabIndex = 10
        'Line09
        Me.Line09.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Line09.Location = New System.Drawing.Point(96, 209)
        Me.Line09.Name = "Line09"
        Me.Line09.Size = New System.Drawing.Size(371, 20)
        Me.Line09.TabIndex = 9
        'Line08
        Me.Line08.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Line08.Location = New System.Drawing.Point(96, 184)
        Me.Line08.Name = "Line08"
        Me.Line08.Size = New System.Drawing.Size(371, 20)
        Me.Line08.TabIndex = 8
        'Line07
        Me.Line07.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Line07.Location = New System.Drawing.Point(96, 160)
        Me.Line07.Name = "Line07"
        Me.Line07.Size = New System.Drawing.Size(371, 20)
        Me.Line07.TabIndex = 7
        'Line06
        Me.Line06.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Line06.Location = New System.Drawing.Point(96, 136)
        Me.Line06.Name = "Line06"
        Me.Line06.Size = New System.Drawing.Size(371, 20)
        Me.Line06.TabIndex = 6
        'Line05
        Me.Line05.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Line05.Location = New System.Drawing.Point(96, 112)
        Me.Line05.Name = "Line05"
        Me.Line05.Size = New System.Drawing.Size(371, 20)
        Me.Line05.TabIndex = 5
        'Line04
        Me.Line04.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Line04.Location = New System.Drawing.Point(96, 88)
        Me.Line04.Name = "Line04"
        Me.Line04.Size = New System.Drawing.Size(372, 20)
        Me.Line04.TabIndex = 4
        'Line03
        Me.Line03.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Line03.Location = New System.Drawing.Point(96, 64)
        Me.Line03.Name = "Line03"
        Me.Line03.Size = New System.Drawing.Size(372, 20)
        Me.Line03.TabIndex = 3
        'Line02
        Me.Line02.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Line02.Location = New System.Drawing.Point(96, 40)
        Me.Line02.Name = "Line02"
        Me.Line02.Size = New System.Drawing.Size(372, 20)
        Me.Line02.TabIndex = 2
        'Line01
        Me.Line01.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Line01.Location = New System.Drawing.Point(96, 16)
        Me.Line01.Name = "Line01"
        Me.Line01.Size = New System.Drawing.Size(372, 20)
        Me.Line01.TabIndex = 1
        'GroupBox2
        Me.GroupBox2.Controls.Add(Me.previewHelp)
        Me.GroupBox2.Controls.Add(Me.filePreview)
        Me.GroupBox2.Location = New System.Drawing.Point(544, 8)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(344, 408)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "File Preview"
        'previewHelp
        Me.previewHelp.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.previewHelp.BackColor = System.Drawing.Color.Transparent
        Me.previewHelp.FlatAppearance.BorderSize = 0
        Me.previewHelp.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.previewHelp.Font = New System.Drawing.Font("Times New Roman", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.previewHelp.ForeColor = System.Drawing.Color.Transparent
        Me.previewHelp.Location = New System.Drawing.Point(320, 376)
        Me.previewHelp.Margin = New System.Windows.Forms.Padding(0)
        Me.previewHelp.Name = "previewHelp"
        Me.previewHelp.Size = New System.Drawing.Size(20, 20)
        Me.previewHelp.TabIndex = 68
        Me.previewHelp.TabStop = False
        Me.previewHelp.Text = "?"
        Me.previewHelp.UseVisualStyleBackColor = False
        'filePreview
        Me.filePreview.Location = New System.Drawing.Point(8, 16)
        Me.filePreview.Multiline = True
        Me.filePreview.Name = "filePreview"
        Me.filePreview.ReadOnly = True
        Me.filePreview.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.filePreview.Size = New System.Drawing.Size(328, 384)
        Me.filePreview.TabIndex = 0
        Me.filePreview.TabStop = False
        Me.filePreview.WordWrap = False
        'newBook
        Me.newBook.Location = New System.Drawing.Point(320, 16)
        Me.newBook.Name = "newBook"
        Me.newBook.Size = New System.Drawing.Size(120, 24)
        Me.newBook.TabIndex = 3
        Me.newBook.TabStop = False
        Me.newBook.Text = "Create New Book"
        Me.newBook.UseVisualStyleBackColor = True
        'quitApp
        Me.quitApp.BackColor = System.Drawing.SystemColors.Control
        Me.quitApp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.quitApp.Location = New System.Drawing.Point(272, 16)
        Me.quitApp.Margin = New System.Windows.Forms.Padding(0)
        Me.quitApp.Name = "quitApp"
        Me.quitApp.Size = New System.Drawing.Size(65, 24)
        Me.quitApp.TabIndex = 4
        Me.quitApp.TabStop = False
        Me.quitApp.Text = "Quit"
        Me.quitApp.UseVisualStyleBackColor = False
        'baseChange
        Me.baseChange.Location = New System.Drawing.Point(168, 16)
        Me.baseChange.Name = "baseChange"
        Me.baseChange.Size = New System.Drawing.Size(72, 24)
        Me.baseChange.TabIndex = 5
        Me.baseChange.TabStop = False
        Me.baseChange.Text = "Modify"
        Me.baseChange.UseVisualStyleBackColor = True
        'Tutorial
        Me.Tutorial.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tutorial.Location = New System.Drawing.Point(448, 16)
        Me.Tutorial.Margin = New System.Windows.Forms.Padding(0)
        Me.Tutorial.Name = "Tutorial"
        Me.Tutorial.Size = New System.Drawing.Size(72, 24)
        Me.Tutorial.TabIndex = 6
        Me.Tutorial.TabStop = False
        Me.Tutorial.Text = "Tutorial"
        Me.Tutorial.UseVisualStyleBackColor = True
        'GroupBox3
        Me.GroupBox3.Controls.Add(Me.bookRefresh)
        Me.GroupBox3.Controls.Add(Me.Tutorial)
        Me.GroupBox3.Controls.Add(Me.bookSave)
        Me.GroupBox3.Controls.Add(Me.baseChange)
        Me.GroupBox3.Controls.Add(Me.newBook)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 416)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(528, 48)
        Me.GroupBox3.TabIndex = 9
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Options"
        'bookRefresh
        Me.bookRefresh.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bookRefresh.Location = New System.Drawing.Point(88, 16)
        Me.bookRefresh.Margin = New System.Windows.Forms.Padding(0)
        Me.bookRefresh.Name = "bookRefresh"
        Me.bookRefresh.Size = New System.Drawing.Size(72, 24)
        Me.bookRefresh.TabIndex = 11
        Me.bookRefresh.TabStop = False
        Me.bookRefresh.Text = "Refresh"
        Me.bookRefresh.UseVisualStyleBackColor = True
        'bookSave
        Me.bookSave.Enabled = False
        Me.bookSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bookSave.Location = New System.Drawing.Point(8, 16)
        Me.bookSave.Margin = New System.Windows.Forms.Padding(0)
        Me.bookSave.Name = "bookSave"
        Me.bookSave.Size = New System.Drawing.Size(71, 24)
        Me.bookSave.TabIndex = 10
        Me.bookSave.TabStop = False
        Me.bookSave.Text = "Save"
        Me.bookSave.UseVisualStyleBackColor = True
        'GroupBox4
        Me.GroupBox4.Controls.Add(Me.Instructions)
        Me.GroupBox4.Controls.Add(Me.quitApp)
        Me.GroupBox4.Location = New System.Drawing.Point(544, 416)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(344, 48)
        Me.GroupBox4.TabIndex = 10
        Me.GroupBox4.TabStop = False
        'Instructions
        Me.Instructions.BackColor = System.Drawing.SystemColors.Control
        Me.Instructions.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Instructions.Location = New System.Drawing.Point(8, 16)
        Me.Instructions.Margin = New System.Windows.Forms.Padding(0)
        Me.Instructions.Name = "Instructions"
        Me.Instructions.Size = New System.Drawing.Size(256, 24)
        Me.Instructions.TabIndex = 5
        Me.Instructions.TabStop = False
        Me.Instructions.Text = "Installation Instructions (Finalize)"
        Me.Instructions.UseVisualStyleBackColor = False
        'Write_Book
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(903, 474)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Name = "Write_Book"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Write Book"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
