Partial Public Class Write_Book
    Inherits System.Windows.Forms.Form

    Private Sub addImage13_Click(sender As System.Object, e As System.EventArgs) Handles addImage13.Click
        openImage.InitialDirectory = Application.StartupPath + "\PreFab\"
        ' picNum rises before the dialog result is known, so a cancelled pick still uses up a
        ' number. The shared counter keeps copies of the same source file apart, for example
        ' tree.png picked twice gives bi_tree_5 and bi_tree_6.
        picNum += 1
        Dim myPic, myFile, myExt As String
        Dim picCheck As DialogResult = openImage.ShowDialog
        If picCheck = Windows.Forms.DialogResult.OK Then
            myExt = IO.Path.GetExtension(openImage.FileName)
            ' Lower-casing first lets ".PNG" and ".Png" pass as well.
            If myExt.ToLower = ".png" Then
                ' The Show_Image preview must return OK before anything is copied. The preview is
                ' cleared after OK so the picture is no longer loaded from that path.
                Show_Image.myPic.ImageLocation = openImage.FileName
                picCheck = Show_Image.ShowDialog
                If picCheck = Windows.Forms.DialogResult.OK Then
                    Show_Image.myPic.ImageLocation = ""
                    ' The name is written before the size checks, so each rejection path below
                    ' must clear Line13 again, or a rejected name would stay as the line's
                    ' content.
                    Line13.Text = "bi_" + IO.Path.GetFileNameWithoutExtension(openImage.FileName) + "_" + CStr(picNum)
                    myPic = openImage.FileName
                    Dim myImage As New Bitmap(myPic)

                    ' Book is 200 px, scroll is 400 px and paper is 500 px. If none of the three
                    ' is checked, maxWidth keeps whatever value it was last given.
                    If Book_Create.typeBook.Checked = True Then
                        maxWidth = 200
                    ElseIf Book_Create.typeScroll.Checked = True Then
                        maxWidth = 400
                    ElseIf Book_Create.typePaper.Checked = True Then
                        maxWidth = 500
                    End If

                    ' Width is checked first, so a picture that is both too wide and too tall
                    ' reports only the width.
                    If myImage.Width > maxWidth Then
                        Line13.Text = ""
                        MsgBox("The Image you have selected is too Wide to be displayed - " + CStr(myImage.Width) + " px")
                    ElseIf myImage.Height > Free_Height(13) Then
                        Line13.Text = ""
                        MsgBox("The Image you have selected is too large to be displayed - " + CStr(myImage.Height) + " px")
                    Else
                        ' The file name matches the text just put in Line13, because
                        ' removeImage13_Click rebuilds the path from that text. For example,
                        ' bookFolder D:\Books, bookName Tale, tree.png and picNum 5 give
                        ' D:\Books\Tale\Graphics\Pictures\Books\Tale\bi_tree_5.png.
                        myFile = Book_Create.bookFolder.Text + "\" + Book_Create.bookName.Text + "\Graphics\Pictures\Books\" + Book_Create.bookName.Text + "\bi_" + IO.Path.GetFileNameWithoutExtension(openImage.FileName) + "_" + CStr(picNum) + ".png"
                        ' Passing True overwrites an existing file of the same name instead of
                        ' throwing.
                        IO.File.Copy(myPic, myFile, True)
                        removeImage13.Enabled = True
                        Line13.Enabled = False
                        addImage13.Enabled = False

                        If myImage.Height > 22 Then
                            'disable buttons and textboxes for image 14
                            Line14.Enabled = False
                            addImage14.Enabled = False
                        End If
                    End If
                    ' Disposing releases the bitmap's hold on the chosen source file.
                    myImage.Dispose()
                End If
            Else 'apologise to user that only PNG are allowed
                MsgBox("You have chosen a file other than a PNG, you must use PNG files to ensure compatibility.", , "")
                Line13.Text = ""
            End If
        End If
    End Sub

    Private Sub removeImage13_Click(sender As System.Object, e As System.EventArgs) Handles removeImage13.Click
        Dim myFile As String
        ' The path has to be built before Line13 is cleared, because the picture's name lives only
        ' in that text. Forward slashes are accepted as separators on Windows.
        myFile = Book_Create.bookFolder.Text + "/" + Book_Create.bookName.Text + "/Graphics/Pictures/Books/" + Book_Create.bookName.Text + "/" + Line13.Text + ".png"
        ' The height is read from the copied file itself, so the unlock test gives the same answer
        ' as the lock test in addImage13_Click.
        Dim myImage As New Bitmap(myFile)

        addImage13.Enabled = True
        removeImage13.Enabled = False
        Line13.Enabled = True
        Line13.Text = ""

        If myImage.Height > 22 Then
            'Enable buttons and textboxes for image 14
            Line14.Enabled = True
            addImage14.Enabled = True
            removeImage14.Enabled = False
        End If

        ' A bitmap loaded from a file keeps that file locked until it is disposed, so it must be
        ' disposed before DeleteFile runs.
        myImage.Dispose()
        ' Removing a picture re-enables saving so the change can be written to the .book file.
        bookSave.Enabled = True

        ' The file is deleted permanently, with no Recycle Bin step, and a dialog appears only if
        ' the delete fails.
        FileIO.FileSystem.DeleteFile(myFile, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently)
    End Sub

    Private Sub addImage14_Click(sender As System.Object, e As System.EventArgs) Handles addImage14.Click
        openImage.InitialDirectory = Application.StartupPath + "\PreFab\"
        picNum += 1
        Dim myPic, myFile, myExt As String
        Dim picCheck As DialogResult = openImage.ShowDialog
        If picCheck = Windows.Forms.DialogResult.OK Then
            myExt = IO.Path.GetExtension(openImage.FileName)
            If myExt.ToLower = ".png" Then
                Show_Image.myPic.ImageLocation = openImage.FileName
                picCheck = Show_Image.ShowDialog
                If picCheck = Windows.Forms.DialogResult.OK Then
                    Show_Image.myPic.ImageLocation = ""
                    Line14.Text = "bi_" + IO.Path.GetFileNameWithoutExtension(openImage.FileName) + "_" + CStr(picNum)
                    myPic = openImage.FileName
                    Dim myImage As New Bitmap(myPic)

                    If Book_Create.typeBook.Checked = True Then
                        maxWidth = 200
                    ElseIf Book_Create.typeScroll.Checked = True Then
                        maxWidth = 400
                    ElseIf Book_Create.typePaper.Checked = True Then
                        maxWidth = 500
                    End If

                    If myImage.Width > maxWidth Then
                        Line14.Text = ""
                        MsgBox("The Image you have selected is too Wide to be displayed - " + CStr(myImage.Width) + " px")
                    ElseIf myImage.Height > Free_Height(14) Then
                        Line14.Text = ""
                        MsgBox("The Image you have selected is too large to be displayed - " + CStr(myImage.Height) + " px")
                    Else
                        ' This path must stay in step with the one removeImage14_Click builds from
                        ' Line14.Text.
                        myFile = Book_Create.bookFolder.Text + "\" + Book_Create.bookName.Text + "\Graphics\Pictures\Books\" + Book_Create.bookName.Text + "\bi_" + IO.Path.GetFileNameWithoutExtension(openImage.FileName) + "_" + CStr(picNum) + ".png"
                        IO.File.Copy(myPic, myFile, True)
                        removeImage14.Enabled = True
                        Line14.Enabled = False
                        addImage14.Enabled = False
                    End If
                    ' The bitmap is disposed on both the accepted path and the rejected path.
                    myImage.Dispose()
                End If
            Else 'apologise to user that only PNG are allowed
                MsgBox("You have chosen a file other than a PNG, you must use PNG files to ensure compatibility.", , "")
                Line14.Text = ""
            End If
        End If
    End Sub

    ''' <summary>
    ''' Works the same way as removeImage13_Click but unlocks nothing on another line. The bitmap is
    ''' only opened and then disposed before the delete.
    ''' </summary>
    Private Sub removeImage14_Click(sender As System.Object, e As System.EventArgs) Handles removeImage14.Click
        Dim myFile As String
        myFile = Book_Create.bookFolder.Text + "/" + Book_Create.bookName.Text + "/Graphics/Pictures/Books/" + Book_Create.bookName.Text + "/" + Line14.Text + ".png"
        Dim myImage As New Bitmap(myFile)

        addImage14.Enabled = True
        removeImage14.Enabled = False
        Line14.Enabled = True
        Line14.Text = ""
        myImage.Dispose()
        bookSave.Enabled = True

        FileIO.FileSystem.DeleteFile(myFile, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently)
    End Sub

    Private Sub Line01_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles Line01.KeyUp
        ' Any text at all, even a single space, blocks adding a picture. Clearing the box
        ' re-enables the button.
        If Line01.Text <> "" Then addImage1.Enabled = False Else addImage1.Enabled = True

        ' While the line stays too long, the playEOL sound plays again on every key release,
        ' including Backspace, until the length is back within maxLength.
        If Line01.Text.Length > maxLength Then
            Line01.ForeColor = Color.Red
            lineLength01.ForeColor = Color.Red
            My.Computer.Audio.Play(playEOL)
        End If

        ' This test is the exact opposite of the one above, so exactly one of the two colour
        ' blocks runs.
        If Line01.Text.Length <= maxLength Then
            Line01.ForeColor = Color.Black
            lineLength01.ForeColor = Color.Black
        End If

        ' The counter goes negative when the line is too long. For example, maxLength 40 with 43
        ' characters shows "(-3)".
        lineLength01.Text = "(" + CStr(maxLength - Line01.Text.Length) + ")"
    End Sub

    Private Sub Line02_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles Line02.KeyUp
        If Line02.Text <> "" Then addImage2.Enabled = False Else addImage2.Enabled = True

        If Line02.Text.Length > maxLength Then
            Line02.ForeColor = Color.Red
            lineLength02.ForeColor = Color.Red
            My.Computer.Audio.Play(playEOL)
        End If

        If Line02.Text.Length <= maxLength Then
            Line02.ForeColor = Color.Black
            lineLength02.ForeColor = Color.Black
        End If

        lineLength02.Text = "(" + CStr(maxLength - Line02.Text.Length) + ")"
    End Sub

    Private Sub Line03_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles Line03.KeyUp
        If Line03.Text <> "" Then addImage3.Enabled = False Else addImage3.Enabled = True

        If Line03.Text.Length > maxLength Then
            Line03.ForeColor = Color.Red
            lineLength03.ForeColor = Color.Red
            My.Computer.Audio.Play(playEOL)
        End If

        If Line03.Text.Length <= maxLength Then
            Line03.ForeColor = Color.Black
            lineLength03.ForeColor = Color.Black
        End If

        lineLength03.Text = "(" + CStr(maxLength - Line03.Text.Length) + ")"
    End Sub

    Private Sub Line04_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles Line04.KeyUp
        If Line04.Text <> "" Then addImage4.Enabled = False Else addImage4.Enabled = True

        If Line04.Text.Length > maxLength Then
            Line04.ForeColor = Color.Red
            lineLength04.ForeColor = Color.Red
            My.Computer.Audio.Play(playEOL)
        End If

        If Line04.Text.Length <= maxLength Then
            Line04.ForeColor = Color.Black
            lineLength04.ForeColor = Color.Black
        End If

        lineLength04.Text = "(" + CStr(maxLength - Line04.Text.Length) + ")"
    End Sub

    Private Sub Line05_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles Line05.KeyUp
        If Line05.Text <> "" Then addImage5.Enabled = False Else addImage5.Enabled = True

        If Line05.Text.Length > maxLength Then
            Line05.ForeColor = Color.Red
            lineLength05.ForeColor = Color.Red
            My.Computer.Audio.Play(playEOL)
        End If

        If Line05.Text.Length <= maxLength Then
            Line05.ForeColor = Color.Black
            lineLength05.ForeColor = Color.Black
        End If

        lineLength05.Text = "(" + CStr(maxLength - Line05.Text.Length) + ")"
    End Sub

    Private Sub Line06_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles Line06.KeyUp
        If Line06.Text <> "" Then addImage6.Enabled = False Else addImage6.Enabled = True

        If Line06.Text.Length > maxLength Then
            Line06.ForeColor = Color.Red
            lineLength06.ForeColor = Color.Red
            My.Computer.Audio.Play(playEOL)
        End If

        If Line06.Text.Length <= maxLength Then
            Line06.ForeColor = Color.Black
            lineLength06.ForeColor = Color.Black
        End If

        lineLength06.Text = "(" + CStr(maxLength - Line06.Text.Length) + ")"
    End Sub

    Private Sub Line07_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles Line07.KeyUp
        If Line07.Text <> "" Then addImage7.Enabled = False Else addImage7.Enabled = True

        If Line07.Text.Length > maxLength Then
            Line07.ForeColor = Color.Red
            lineLength07.ForeColor = Color.Red
            My.Computer.Audio.Play(playEOL)
        End If

        If Line07.Text.Length <= maxLength Then
            Line07.ForeColor = Color.Black
            lineLength07.ForeColor = Color.Black
        End If

        lineLength07.Text = "(" + CStr(maxLength - Line07.Text.Length) + ")"
    End Sub

    Private Sub Line08_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles Line08.KeyUp
        If Line08.Text <> "" Then addImage8.Enabled = False Else addImage8.Enabled = True

        If Line08.Text.Length > maxLength Then
            Line08.ForeColor = Color.Red
            lineLength08.ForeColor = Color.Red
            My.Computer.Audio.Play(playEOL)
        End If

        If Line08.Text.Length <= maxLength Then
            Line08.ForeColor = Color.Black
            lineLength08.ForeColor = Color.Black
        End If

        lineLength08.Text = "(" + CStr(maxLength - Line08.Text.Length) + ")"
    End Sub

    Private Sub Line09_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles Line09.KeyUp
        If Line09.Text <> "" Then addImage9.Enabled = False Else addImage9.Enabled = True

        If Line09.Text.Length > maxLength Then
            Line09.ForeColor = Color.Red
            lineLength09.ForeColor = Color.Red
            My.Computer.Audio.Play(playEOL)
        End If

        If Line09.Text.Length <= maxLength Then
            Line09.ForeColor = Color.Black
            lineLength09.ForeColor = Color.Black
        End If

        lineLength09.Text = "(" + CStr(maxLength - Line09.Text.Length) + ")"
    End Sub

    Private Sub Line10_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles Line10.KeyUp
        If Line10.Text <> "" Then addImage10.Enabled = False Else addImage10.Enabled = True

        If Line10.Text.Length > maxLength Then
            Line10.ForeColor = Color.Red
            lineLength10.ForeColor = Color.Red
            My.Computer.Audio.Play(playEOL)
        End If

        If Line10.Text.Length <= maxLength Then
            Line10.ForeColor = Color.Black
            lineLength10.ForeColor = Color.Black
        End If

        lineLength10.Text = "(" + CStr(maxLength - Line10.Text.Length) + ")"
    End Sub

    Private Sub Line11_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles Line11.KeyUp
        If Line11.Text <> "" Then addImage11.Enabled = False Else addImage11.Enabled = True

        If Line11.Text.Length > maxLength Then
            Line11.ForeColor = Color.Red
            lineLength11.ForeColor = Color.Red
            My.Computer.Audio.Play(playEOL)
        End If

        If Line11.Text.Length <= maxLength Then
            Line11.ForeColor = Color.Black
            lineLength11.ForeColor = Color.Black
        End If

        lineLength11.Text = "(" + CStr(maxLength - Line11.Text.Length) + ")"
    End Sub

    Private Sub Line12_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles Line12.KeyUp
        If Line12.Text <> "" Then addImage12.Enabled = False Else addImage12.Enabled = True

        If Line12.Text.Length > maxLength Then
            Line12.ForeColor = Color.Red
            lineLength12.ForeColor = Color.Red
            My.Computer.Audio.Play(playEOL)
        End If

        If Line12.Text.Length <= maxLength Then
            Line12.ForeColor = Color.Black
            lineLength12.ForeColor = Color.Black
        End If

        lineLength12.Text = "(" + CStr(maxLength - Line12.Text.Length) + ")"
    End Sub

    ''' <summary>
    ''' Applies the same rules as Line01_KeyUp. Line13 is disabled while it holds a picture name, so
    ''' this handler runs only while it holds text.
    ''' </summary>
    Private Sub Line13_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles Line13.KeyUp
        If Line13.Text <> "" Then addImage13.Enabled = False Else addImage13.Enabled = True

        If Line13.Text.Length > maxLength Then
            Line13.ForeColor = Color.Red
            lineLength13.ForeColor = Color.Red
            My.Computer.Audio.Play(playEOL)
        End If

        If Line13.Text.Length <= maxLength Then
            Line13.ForeColor = Color.Black
            lineLength13.ForeColor = Color.Black
        End If

        lineLength13.Text = "(" + CStr(maxLength - Line13.Text.Length) + ")"
    End Sub

    Private Sub Line14_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles Line14.KeyUp
        If Line14.Text <> "" Then addImage14.Enabled = False Else addImage14.Enabled = True

        If Line14.Text.Length > maxLength Then
            Line14.ForeColor = Color.Red
            lineLength14.ForeColor = Color.Red
            My.Computer.Audio.Play(playEOL)
        End If

        If Line14.Text.Length <= maxLength Then
            Line14.ForeColor = Color.Black
            lineLength14.ForeColor = Color.Black
        End If

        lineLength14.Text = "(" + CStr(maxLength - Line14.Text.Length) + ")"
    End Sub

    ''' <summary>
    ''' Writes bookMain and then bookArray, one entry per line, into &lt;book&gt;.book. The file is
    ''' replaced each time.
    ''' </summary>
    Private Sub bookSave_Click(sender As System.Object, e As System.EventArgs) Handles bookSave.Click
        Dim bookBuilder As New System.Text.StringBuilder
        Dim bookFile As IO.StreamWriter
        Dim myString As String
        Dim bookOut As String

        ' For Each walks a multi-dimensional array in row-major order. A Nothing entry here still
        ' gives a line, because Nothing + cr is just cr.
        For Each myString In bookMain
            bookBuilder.Insert(bookBuilder.Length, myString + cr)
        Next

        For Each myString In bookArray
            ' In VB, comparing a string with Nothing also matches "", so empty entries as well as
            ' unset ones are left out of the file.
            If myString <> Nothing Then bookBuilder.Insert(bookBuilder.Length, myString + cr)
        Next

        ' bookRefresh_Click opens this same path, so the two must change together.
        bookOut = Book_Create.bookFolder.Text + "\" + Book_Create.bookName.Text + "\Data\Books\" + Book_Create.bookName.Text + ".book"

        ' CreateText overwrites any existing file at this path.
        bookFile = System.IO.File.CreateText(bookOut)
        ' WriteLine writes the builder's text and then one more line break at the end.
        bookFile.WriteLine(bookBuilder)
        bookFile.Close()
        ' Saving is disabled until an edit such as a picture removal enables it again.
        bookSave.Enabled = False
    End Sub

    ''' <summary>
    ''' After confirmation, reloads the book file. The first five lines go to bookMain row 0 and the
    ''' rest go into bookArray fourteen at a time, starting at page 1. Then the preview and page 1
    ''' are rebuilt.
    ''' </summary>
    Private Sub bookRefresh_Click(sender As System.Object, e As System.EventArgs) Handles bookRefresh.Click
        Dim bookBuilder As New System.Text.StringBuilder
        warnQuit.TextBox1.Text = "Reload from last save?"
        Dim warnCheck As DialogResult = warnQuit.ShowDialog

        If warnCheck = Windows.Forms.DialogResult.OK Then
            Dim bookFile As IO.StreamReader
            Dim bookIn As String
            Dim myString As String
            Dim i, j As Integer
            j = 1
            i = 0

            ' Reads the file that bookSave_Click writes, and only its pages are kept.
            bookFile = System.IO.File.OpenText(Book_Create.bookFolder.Text + "\" + Book_Create.bookName.Text + "\Data\Books\" + Book_Create.bookName.Text + ".book")
            ' Clearing first means pages beyond the end of the file stay Nothing instead of
            ' keeping text left over from before.
            Array.Clear(bookArray, 0, bookArray.Length)
            ' The first five lines of the file fill bookMain(0, 0) to bookMain(0, 4), in the order
            ' bookSave_Click wrote them.
            bookMain(0, 0) = bookFile.ReadLine
            bookMain(0, 1) = bookFile.ReadLine
            bookMain(0, 2) = bookFile.ReadLine
            bookMain(0, 3) = bookFile.ReadLine
            bookMain(0, 4) = bookFile.ReadLine

            Do
                bookIn = bookFile.ReadLine
                bookIn = Replace(bookIn, cr, "")
                ' The Nothing from end-of-file is stored as well before the loop stops. It lands
                ' in a slot that Array.Clear already left as Nothing.
                bookArray(j, i) = bookIn
                i += 1
                ' The wrap at 14 must match the fourteen text lines of a page.
                If i >= 14 Then
                    i = 0
                    j += 1
                End If
            Loop Until bookIn Is Nothing

            For Each myString In bookMain
                ' Here a Nothing entry in bookMain becomes a single space in the preview.
                If myString = Nothing Then myString = " "
                bookBuilder.Insert(bookBuilder.Length, myString + cr)
            Next

            ' As in bookSave_Click, empty and unset page entries are left out of the preview text.
            For Each myString In bookArray
                If myString <> Nothing Then bookBuilder.Insert(bookBuilder.Length, myString + cr)
            Next

            ' The preview shows bookMain followed by the reloaded pages, joined with cr.
            filePreview.Text = bookBuilder.ToString
            bookFile.Close()

            ' Page 1 is shown as First shows it, with its picture lines locked.
            firstPage_Click(Me, e)
        End If
    End Sub
End Class
