''' <summary>
''' Copies the book type picked here (book, scroll or paper) onto the Book_Create form. On OK, the
''' checked radio button is mirrored on Book_Create, the other two type buttons there are disabled,
''' and the maximum width and height boxes get that type's size limits. Cancel closes without
''' touching Book_Create. The help buttons show either a text explanation in Show_Help or the
''' help.chm file.
''' </summary>
Public Class Set_Type
    Dim cr As String = vbCrLf 'carriage return
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Only the first checked type is applied; if none is checked, Book_Create is left
        ' unchanged but the dialog still returns OK.
        If Me.typeBook.Checked Then : Book_Create.typeBook.Checked = True
            Book_Create.typeBook.Enabled = True
            Book_Create.typeScroll.Enabled = False
            Book_Create.typePaper.Enabled = False
            ' Numbers are assigned to Text, so they become the strings "200" and "300" by implicit
            ' conversion.
            Book_Create.maxWidth.Text = 200
            Book_Create.maxHeight.Text = 300
        ElseIf Me.typeScroll.Checked Then : Book_Create.typeScroll.Checked = True
            Book_Create.typeBook.Enabled = False
            Book_Create.typeScroll.Enabled = True
            Book_Create.typePaper.Enabled = False
            Book_Create.maxWidth.Text = 400
            Book_Create.maxHeight.Text = 200
        ElseIf Me.typePaper.Checked Then : Book_Create.typePaper.Checked = True
            Book_Create.typeBook.Enabled = False
            Book_Create.typeScroll.Enabled = False
            Book_Create.typePaper.Enabled = True
            Book_Create.maxWidth.Text = 500
            Book_Create.maxHeight.Text = 300
        End If
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub helpType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles helpType.Click
        ' Each pair of cr puts a blank line between the type descriptions.
        Show_Help.helpBox.Text = "Use the 3 radio buttons to select what type of book you are making." & cr & cr & "Book: A two page per screen book allowing two pictures(one per page)." & cr & cr & "Scroll: A one page per screen book looking like a scroll, can use larger images but only one image per screen/page." & cr & cr & "Paper: The simplest form very similar to a Scroll except can use slightly larger images per page and slightly longer lines of text."
        Show_Help.Show()
    End Sub

    Private Sub Tutorial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tutorial.Click
        ' The path is built from the executable's folder, so help.chm must sit beside it.
        Help.ShowHelp(Me, Application.StartupPath & "\help.chm")
    End Sub
End Class
