' Edits an existing book project's folder, name, cover image and text fields, then writes the
' accepted values back into Book_Create's controls. The folder and image buttons only fill this
' form's fields. OK asks warnQuit for confirmation, then moves or renames project files on disk,
' replaces the cover image, copies the text fields and enables Write_Book's save button.
' Book_Create must still hold the old folder, name and image when OK runs, because the file
' operations read them from there. Cancel closes without touching any file.
Imports System.IO

Public Class Change_Book
    ''' <summary>
    ''' Sound played by the KeyUp handlers when a text field is full.
    ''' </summary>
    Dim playEOL As String = Application.StartupPath & "\sound\eol.wav"
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        warnQuit.TextBox1.Text = "This operation will cause a complete project save, continue?"
        Dim result As DialogResult = warnQuit.ShowDialog
        If result = Windows.Forms.DialogResult.OK Then
            ' Or evaluates both comparisons, so a change to either the folder or the name moves
            ' the project; with only the folder changed, just the outer move runs.
            If Not Book_Create.bookName.Text = bookName.Text Or Not Book_Create.bookFolder.Text = bookFolder.Text Then
                ' The project folder must move first. The two steps below build their paths from
                ' the new folder and name, and rename what still carries the old name inside it;
                ' with the same name there is nothing to rename.
                My.Computer.FileSystem.MoveDirectory(Book_Create.bookFolder.Text & "\" & Book_Create.bookName.Text & "\", bookFolder.Text & "\" & bookName.Text & "\")
                If Not Book_Create.bookName.Text = bookName.Text Then
                    ' These paths use the new folder and name because the project has already
                    ' moved; only the inner picture folder and the .book file still carry the old
                    ' name.
                    My.Computer.FileSystem.MoveDirectory(bookFolder.Text & "\" & bookName.Text & "\Graphics\Pictures\Books\" & Book_Create.bookName.Text & "\", bookFolder.Text & "\" & bookName.Text & "\Graphics\Pictures\Books\" & bookName.Text & "\")
                    File.Move(bookFolder.Text & "\" & bookName.Text & "\Data\Books\" & Book_Create.bookName.Text & ".book", bookFolder.Text & "\" & bookName.Text & "\Data\Books\" & bookName.Text & ".book")
                End If
                ' Book_Create is updated only after the moves, because those moves read the old
                ' folder and name from it.
                Book_Create.bookFolder.Text = bookFolder.Text
                Book_Create.bookName.Text = bookName.Text
            End If

            ' Book_Create keeps a bare file name without extension, while bookImage here holds a
            ' full path, so the picked file's name is reduced before comparing.
            If Not Book_Create.bookImage.Text = Path.GetFileNameWithoutExtension(bookImage.Text) Then
                If Not Book_Create.bookImage.Text = "" Then
                    ' The old image is deleted from the already moved folder, so its path is built
                    ' from the new folder and name.
                    File.Delete(bookFolder.Text & "\" & bookName.Text & "\Graphics\Pictures\Books\" & bookName.Text & "\" & Book_Create.bookImage.Text & ".png")
                End If
                If Not bookImage.Text = "" Then
                    Dim bookFrom As String = bookImage.Text
                    ' Copied images get a "bi_" prefix; picking C:\art\cover.png gives
                    ' ...\bi_cover.png and a stored name of bi_cover.
                    Dim bookTo As String = bookFolder.Text & "\" & bookName.Text & "\Graphics\Pictures\Books\" & bookName.Text & "\bi_" & Path.GetFileName(bookImage.Text)
                    File.Copy(bookFrom, bookTo, True)
                    Book_Create.bookImage.Text = "bi_" & Path.GetFileNameWithoutExtension(bookImage.Text)
                Else
                    ' A cleared image is recorded as a single space rather than an empty string.
                    Book_Create.bookImage.Text = " "
                End If
            End If

            Book_Create.bookNote.Text = bookNote.Text
            Book_Create.bookTitle.Text = bookTitle.Text
            Book_Create.bookAuthor.Text = bookAuthor.Text
            Write_Book.bookSave.Enabled = True
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub changeFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles changeFolder.Click
        Dim result As DialogResult = saveBook.ShowDialog
        If result = Windows.Forms.DialogResult.OK Then
            Dim nameFile As String = saveBook.FileName
            Dim directName As String = Path.GetDirectoryName(nameFile)
            Dim fileName As String = Path.GetFileNameWithoutExtension(nameFile)
            Dim pos As Integer
            ' A space in the chosen name is replaced by "_", so "My Book" becomes "My_Book"; both
            ' branches then set the same fields.
            pos = fileName.IndexOf(" ", 0)
            If Not pos = -1 Then
                MsgBox("You cannot have spaces in your file name, A '_' will replace your space.")
                fileName = fileName.Replace(" ", "_")
                bookFolder.Text = directName
                bookName.Text = fileName
                ' Silver marks the folder and name fields as changed.
                bookFolder.BackColor = Color.Silver
                bookName.BackColor = Color.Silver
            Else
                bookFolder.Text = directName
                bookName.Text = fileName
                bookFolder.BackColor = Color.Silver
                bookName.BackColor = Color.Silver
            End If
        End If
    End Sub

    Private Sub changeImage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles changeImage.Click
        openBook.InitialDirectory = Application.StartupPath & "\PreFab\"
        Dim result As DialogResult = openBook.ShowDialog
        If result = Windows.Forms.DialogResult.OK Then
            Dim fileExt As String = Path.GetExtension(openBook.FileName)
            If fileExt.ToLower = ".png" Then
                Dim curImage As New Bitmap(openBook.FileName)
                ' The size limits are TextBox strings that Visual Basic converts to numbers here;
                ' a 300x400 image passes a 320x480 limit, and failing either side shows the
                ' message instead.
                If curImage.Height <= maxHeight.Text And curImage.Width <= maxWidth.Text Then
                    Show_Image.myPic.ImageLocation = openBook.FileName
                    result = Show_Image.ShowDialog
                    If result = Windows.Forms.DialogResult.OK Then
                        Show_Image.myPic.ImageLocation = ""
                        ' Any preview result other than OK or Cancel leaves bookImage unchanged.
                        bookImage.Text = openBook.FileName.ToLower
                    ElseIf result = Windows.Forms.DialogResult.Cancel Then
                        bookImage.Text = ""
                    End If
                Else
                    MsgBox("The file you have chosen is too large for the type of book you are making. Your Image is " & curImage.Width & "x" & curImage.Height & " and the Max is " & maxWidth.Text & "x" & maxHeight.Text)
                End If
                ' Disposing the Bitmap releases its hold on the source file before it is later
                ' copied.
                curImage.Dispose()
            Else
                MsgBox("You have chosen a file other than a PNG, you must use PNG files to ensure compatibility.", , "")
            End If
        End If
    End Sub

    Private Sub bookNote_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles bookNote.KeyUp
        ' The sound plays on every key release once the length reaches MaxLength, including keys
        ' that add nothing.
        If Not bookNote.Text.Length < bookNote.MaxLength Then
            My.Computer.Audio.Play(playEOL)
            Exit Sub

        End If
    End Sub

    Private Sub bookTitle_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles bookTitle.KeyUp
        If Not bookTitle.Text.Length < bookTitle.MaxLength Then
            My.Computer.Audio.Play(playEOL)
            Exit Sub

        End If
    End Sub

    Private Sub bookAuthor_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles bookAuthor.KeyUp
        If Not bookAuthor.Text.Length < bookAuthor.MaxLength Then
            My.Computer.Audio.Play(playEOL)
            Exit Sub

        End If
    End Sub

    Private Sub removeImage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles removeImage.Click
        ' Clearing the field makes OK delete the current image and record an empty image.
        bookImage.Text = ""
    End Sub
End Class
