<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Set_Type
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.helpType = New System.Windows.Forms.Button()
        Me.typePaper = New System.Windows.Forms.RadioButton()
        Me.typeScroll = New System.Windows.Forms.RadioButton()
        Me.typeBook = New System.Windows.Forms.RadioButton()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Tutorial = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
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
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(8, 96)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 29.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(200, 29)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(16, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(116, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Cancel"
        '
        'helpType
        '
        Me.helpType.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.helpType.FlatAppearance.BorderSize = 0
        Me.helpType.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.helpType.Font = New System.Drawing.Font("Times New Roman", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.helpType.Location = New System.Drawing.Point(176, 16)
        Me.helpType.Margin = New System.Windows.Forms.Padding(0)
        Me.helpType.Name = "helpType"
        Me.helpType.Size = New System.Drawing.Size(16, 24)
        Me.helpType.TabIndex = 69
        Me.helpType.Text = "?"
        Me.helpType.UseVisualStyleBackColor = True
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
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.helpType)
        Me.GroupBox3.Controls.Add(Me.typePaper)
        Me.GroupBox3.Controls.Add(Me.typeScroll)
        Me.GroupBox3.Controls.Add(Me.typeBook)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 40)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(200, 48)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(200, 32)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Select the Type of Book you wish to Create."
        '
        'Tutorial
        '
        Me.Tutorial.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tutorial.Location = New System.Drawing.Point(8, 136)
        Me.Tutorial.Name = "Tutorial"
        Me.Tutorial.Size = New System.Drawing.Size(200, 32)
        Me.Tutorial.TabIndex = 3
        Me.Tutorial.Text = "Tutorial"
        Me.Tutorial.UseVisualStyleBackColor = True
        '
        'Set_Type
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(217, 172)
        Me.Controls.Add(Me.Tutorial)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Set_Type"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Book Type"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents typeBook As System.Windows.Forms.RadioButton
    Friend WithEvents helpType As System.Windows.Forms.Button
    Friend WithEvents typePaper As System.Windows.Forms.RadioButton
    Friend WithEvents typeScroll As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Tutorial As System.Windows.Forms.Button

End Class
