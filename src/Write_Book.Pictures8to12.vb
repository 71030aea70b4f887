Partial Public Class Write_Book
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Ends in one of two states: a copied picture named in Line08 with the lines it covers locked,
    ''' or a message and an empty or unchanged Line08.
    ''' </summary>
    Private Sub addImage8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles addImage8.Click
        ' The picker always opens in the PreFab folder next to the program's executable.
        openImage.InitialDirectory = Application.StartupPath & "\PreFab\"

        ' The counter goes up before the dialog opens, so every attempt uses a new suffix,
        ' cancelled ones included. Picking the same file twice gives two names, such as bi_tree_3
        ' and bi_tree_4, instead of one overwriting the other.
        picNum = picNum + 1

        Dim myResult As DialogResult = openImage.ShowDialog()
        If myResult = Windows.Forms.DialogResult.OK Then
            Dim fileExtension As String = System.IO.Path.GetExtension(openImage.FileName)
            ' ToLower makes the check case-insensitive, so .PNG and .Png pass. Only the extension
            ' is tested, not the file's content.
            If fileExtension.ToLower = ".png" Then
                'Load it into the picturebox
                Show_Image.myPic.ImageLocation = openImage.FileName
                ' Only an OK from the preview carries on. Any other result copies nothing and
                ' leaves Line08 as it was.
                myResult = Show_Image.ShowDialog()
                If myResult = Windows.Forms.DialogResult.OK Then
                    ' Clearing the preview's location stops this picture from still being shown
                    ' the next time the preview opens.
                    Show_Image.myPic.ImageLocation = ""
                    ' The name is written before the size checks, and each rejection branch below
                    ' clears it again.
                    Line08.Text = "bi_" & System.IO.Path.GetFileNameWithoutExtension(openImage.FileName) & "_" & picNum

                    Dim chosenFile As String = openImage.FileName
                    Dim myImage As System.Drawing.Bitmap
                    ' The bitmap is opened only to read its pixel size and is disposed at the end
                    ' of this block.
                    myImage = New Bitmap(chosenFile)

                    ' The width limit follows the book type on Book_Create: 200 px for a book, 400
                    ' for a scroll, 500 for paper. If none is checked, maxWidth keeps the value it
                    ' last held.
                    If Book_Create.typeBook.Checked = True Then
                        maxWidth = 200
                    ElseIf Book_Create.typeScroll.Checked = True Then
                        maxWidth = 400
                    ElseIf Book_Create.typePaper.Checked = True Then
                        maxWidth = 500
                    End If
                    ' Width is tested first and height only if width passes, against
                    ' Free_Height(8). For example, a 450 px wide picture passes for paper (limit
                    ' 500) but is rejected for a scroll (limit 400).
                    If myImage.Width > maxWidth Then
                        Line08.Text = ""
                        MsgBox("The Image you have selected is too Wide to be displayed - " & myImage.Width & " px")
                    ElseIf myImage.Height > Free_Height(8) Then
                        Line08.Text = ""
                        MsgBox("The Image you have selected is too large to be displayed - " & myImage.Height & " px")
                    Else
                        'Do the copy here.
                        Dim source As String
                        Dim dest As String
                        source = openImage.FileName
                        ' The file name equals Line08.Text plus .png, which is what
                        ' removeImage8_Click relies on to find the file again.
                        dest = Book_Create.bookFolder.Text & "\" & Book_Create.bookName.Text & "\Graphics\Pictures\Books\" & Book_Create.bookName.Text & "\" & "bi_" & System.IO.Path.GetFileNameWithoutExtension(openImage.FileName) & "_" & picNum & ".png"

                        ' Overwrite is allowed, so an existing file of the same name is replaced.
                        System.IO.File.Copy(source, dest, True)

                        'Enable remove R and disable Line
                        removeImage8.Enabled = True
                        ' Locking the text box keeps its text equal to the copied file's name
                        ' until the picture is removed.
                        Line08.Enabled = False
                        addImage8.Enabled = False

                        If myImage.Height > 22 Then
                            Line09.Enabled = False
                            addImage9.Enabled = False
                            If myImage.Height > 44 Then
                                Line10.Enabled = False
                                addImage10.Enabled = False
                                If myImage.Height > 66 Then
                                    Line11.Enabled = False
                                    addImage11.Enabled = False
                                    If myImage.Height > 88 Then
                                        Line12.Enabled = False
                                        addImage12.Enabled = False
                                        If myImage.Height > 110 Then
                                            Line13.Enabled = False
                                            addImage13.Enabled = False
                                            If myImage.Height > 132 Then
                                                Line14.Enabled = False
                                                addImage14.Enabled = False
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                    ' Dispose runs whether the picture was accepted or rejected, which releases
                    ' the file the Bitmap holds open.
                    myImage.Dispose()
                End If
            Else
                ' A non-PNG choice shows a message and copies nothing.
                MsgBox("You have chosen a file other than a PNG, you must use PNG files to ensure compatibility.", , "")
                Line08.Text = ""
            End If

        End If
    End Sub

    ''' <summary>
    ''' Undoes addImage8_Click. It must run while Line08 still holds the name set there, because the
    ''' path is built from it.
    ''' </summary>
    Private Sub removeImage8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles removeImage8.Click
        ' This is the same folder the add handler copies into, written with forward slashes, which
        ' Windows accepts as separators.
        Dim theFile As String = Book_Create.bookFolder.Text & "/" & Book_Create.bookName.Text & "/Graphics/Pictures/Books/" & Book_Create.bookName.Text & "/" & Line08.Text & ".png"
        ' The file is reopened only to learn its height, which decides which lines to unlock. If
        ' the file is missing, the constructor throws before any control changes.
        Dim myImage = New Bitmap(theFile)

        'Enable Line and add Button
        addImage8.Enabled = True
        removeImage8.Enabled = False
        Line08.Enabled = True
        ' The text is cleared only after the path has been built from it.
        Line08.Text = ""

        If myImage.Height > 22 Then
            Line09.Enabled = True
            addImage9.Enabled = True
            removeImage9.Enabled = False
            If myImage.Height > 44 Then
                Line10.Enabled = True
                addImage10.Enabled = True
                removeImage10.Enabled = False
                If myImage.Height > 66 Then
                    Line11.Enabled = True
                    addImage11.Enabled = True
                    removeImage11.Enabled = False
                    If myImage.Height > 88 Then
                        Line12.Enabled = True
                        addImage12.Enabled = True
                        removeImage12.Enabled = False
                        If myImage.Height > 110 Then
                            Line13.Enabled = True
                            addImage13.Enabled = True
                            removeImage13.Enabled = False
                            If myImage.Height > 132 Then
                                Line14.Enabled = True
                                addImage14.Enabled = True
                                removeImage14.Enabled = False
                            End If
                        End If
                    End If
                End If
            End If
        End If
        ' A Bitmap built from a file keeps that file open. It is disposed here because the delete
        ' below would fail while the file is still in use.
        myImage.Dispose()
        ' Removing a picture changes the page, so the save button is switched on.
        bookSave.Enabled = True

        ' The file is deleted permanently rather than sent to the recycle bin, and only errors
        ' raise a dialog.
        FileIO.FileSystem.DeleteFile(theFile, Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.DeletePermanently)
    End Sub

    Private Sub addImage9_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles addImage9.Click
        openImage.InitialDirectory = Application.StartupPath & "\PreFab\"

        ' All add handlers share picNum, so suffixes are unique across every line, not per line.
        picNum = picNum + 1

        Dim myResult As DialogResult = openImage.ShowDialog()
        If myResult = Windows.Forms.DialogResult.OK Then
            Dim fileExtension As String = System.IO.Path.GetExtension(openImage.FileName)
            If fileExtension.ToLower = ".png" Then
                'Load it into the picturebox
                Show_Image.myPic.ImageLocation = openImage.FileName
                myResult = Show_Image.ShowDialog()
                If myResult = Windows.Forms.DialogResult.OK Then
                    Show_Image.myPic.ImageLocation = ""
                    ' Line09 receives the same name the copy below uses.
                    Line09.Text = "bi_" & System.IO.Path.GetFileNameWithoutExtension(openImage.FileName) & "_" & picNum

                    Dim chosenFile As String = openImage.FileName
                    Dim myImage As System.Drawing.Bitmap
                    myImage = New Bitmap(chosenFile)

                    ' A 250 px wide picture is rejected for a book (limit 200) but passes for a
                    ' scroll or paper.
                    If Book_Create.typeBook.Checked = True Then
                        maxWidth = 200
                    ElseIf Book_Create.typeScroll.Checked = True Then
                        maxWidth = 400
                    ElseIf Book_Create.typePaper.Checked = True Then
                        maxWidth = 500
                    End If
                    If myImage.Width > maxWidth Then
                        Line09.Text = ""
                        MsgBox("The Image you have selected is too Wide to be displayed - " & myImage.Width & " px")
                    ElseIf myImage.Height > Free_Height(9) Then
                        Line09.Text = ""
                        MsgBox("The Image you have selected is too large to be displayed - " & myImage.Height & " px")
                    Else
                        'Do the copy here.
                        Dim source As String
                        Dim dest As String
                        source = openImage.FileName
                        ' The name here must stay identical to the one in Line09, or
                        ' removeImage9_Click will not find the file.
                        dest = Book_Create.bookFolder.Text & "\" & Book_Create.bookName.Text & "\Graphics\Pictures\Books\" & Book_Create.bookName.Text & "\" & "bi_" & System.IO.Path.GetFileNameWithoutExtension(openImage.FileName) & "_" & picNum & ".png"

                        System.IO.File.Copy(source, dest, True)

                        'Enable remove R and disable Line
                        removeImage9.Enabled = True
                        Line09.Enabled = False
                        addImage9.Enabled = False

                        If myImage.Height > 22 Then
                            Line10.Enabled = False
                            addImage10.Enabled = False
                            If myImage.Height > 44 Then
                                Line11.Enabled = False
                                addImage11.Enabled = False
                                If myImage.Height > 66 Then
                                    Line12.Enabled = False
                                    addImage12.Enabled = False
                                    If myImage.Height > 88 Then
                                        Line13.Enabled = False
                                        addImage13.Enabled = False
                                        If myImage.Height > 110 Then
                                            Line14.Enabled = False
                                            addImage14.Enabled = False
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                    ' Releases the picture file whatever the checks decided.
                    myImage.Dispose()
                End If
            Else
                MsgBox("You have chosen a file other than a PNG, you must use PNG files to ensure compatibility.", , "")
                Line09.Text = ""
            End If

        End If
    End Sub

    ''' <summary>
    ''' Undoes addImage9_Click using the file name still held in the locked Line09.
    ''' </summary>
    Private Sub removeImage9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles removeImage9.Click
        Dim theFile As String = Book_Create.bookFolder.Text & "/" & Book_Create.bookName.Text & "/Graphics/Pictures/Books/" & Book_Create.bookName.Text & "/" & Line09.Text & ".png"
        ' The height of the stored copy decides how many lines below are freed again.
        Dim myImage = New Bitmap(theFile)

        'Enable Line and add Button
        addImage9.Enabled = True
        removeImage9.Enabled = False
        Line09.Enabled = True
        Line09.Text = ""

        If myImage.Height > 22 Then
            Line10.Enabled = True
            addImage10.Enabled = True
            removeImage10.Enabled = False
            If myImage.Height > 44 Then
                Line11.Enabled = True
                addImage11.Enabled = True
                removeImage11.Enabled = False
                If myImage.Height > 66 Then
                    Line12.Enabled = True
                    addImage12.Enabled = True
                    removeImage12.Enabled = False
                    If myImage.Height > 88 Then
                        Line13.Enabled = True
                        addImage13.Enabled = True
                        removeImage13.Enabled = False
                        If myImage.Height > 110 Then
                            Line14.Enabled = True
                            addImage14.Enabled = True
                            removeImage14.Enabled = False
                        End If
                    End If
                End If
            End If
        End If
        ' Disposed before the delete, since the open bitmap keeps the file in use.
        myImage.Dispose()
        bookSave.Enabled = True

        ' The file is removed permanently, and only errors produce a dialog.
        FileIO.FileSystem.DeleteFile(theFile, Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.DeletePermanently)
    End Sub

    Private Sub addImage10_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles addImage10.Click
        openImage.InitialDirectory = Application.StartupPath & "\PreFab\"

        ' The number is taken even if the user then cancels, so the suffixes on disk can have
        ' gaps.
        picNum = picNum + 1

        Dim myResult As DialogResult = openImage.ShowDialog()
        If myResult = Windows.Forms.DialogResult.OK Then
            Dim fileExtension As String = System.IO.Path.GetExtension(openImage.FileName)
            If fileExtension.ToLower = ".png" Then
                'Load it into the picturebox
                Show_Image.myPic.ImageLocation = openImage.FileName
                myResult = Show_Image.ShowDialog()
                If myResult = Windows.Forms.DialogResult.OK Then
                    Show_Image.myPic.ImageLocation = ""
                    ' Set before the checks and cleared again if the picture is too wide or too
                    ' tall.
                    Line10.Text = "bi_" & System.IO.Path.GetFileNameWithoutExtension(openImage.FileName) & "_" & picNum

                    Dim chosenFile As String = openImage.FileName
                    Dim myImage As System.Drawing.Bitmap
                    myImage = New Bitmap(chosenFile)

                    If Book_Create.typeBook.Checked = True Then
                        maxWidth = 200
                    ElseIf Book_Create.typeScroll.Checked = True Then
                        maxWidth = 400
                    ElseIf Book_Create.typePaper.Checked = True Then
                        maxWidth = 500
                    End If
                    ' A picture exactly at the limit passes, since only widths greater than
                    ' maxWidth are rejected.
                    If myImage.Width > maxWidth Then
                        Line10.Text = ""
                        MsgBox("The Image you have selected is too Wide to be displayed - " & myImage.Width & " px")
                    ElseIf myImage.Height > Free_Height(10) Then
                        Line10.Text = ""
                        MsgBox("The Image you have selected is too large to be displayed - " & myImage.Height & " px")
                    Else
                        'Do the copy here.
                        Dim source As String
                        Dim dest As String
                        source = openImage.FileName
                        ' The destination name mirrors Line10.Text, so add and remove agree on the
                        ' file.
                        dest = Book_Create.bookFolder.Text & "\" & Book_Create.bookName.Text & "\Graphics\Pictures\Books\" & Book_Create.bookName.Text & "\" & "bi_" & System.IO.Path.GetFileNameWithoutExtension(openImage.FileName) & "_" & picNum & ".png"

                        System.IO.File.Copy(source, dest, True)

                        'Enable remove R and disable Line
                        removeImage10.Enabled = True
                        Line10.Enabled = False
                        addImage10.Enabled = False

                        If myImage.Height > 22 Then
                            Line11.Enabled = False
                            addImage11.Enabled = False
                            If myImage.Height > 44 Then
                                Line12.Enabled = False
                                addImage12.Enabled = False
                                If myImage.Height > 66 Then
                                    Line13.Enabled = False
                                    addImage13.Enabled = False
                                    If myImage.Height > 88 Then
                                        Line14.Enabled = False
                                        addImage14.Enabled = False
                                    End If
                                End If
                            End If
                        End If
                    End If
                    ' Frees the bitmap on both the accepted and the rejected paths.
                    myImage.Dispose()
                End If
            Else
                MsgBox("You have chosen a file other than a PNG, you must use PNG files to ensure compatibility.", , "")
                Line10.Text = ""
            End If

        End If
    End Sub

    ''' <summary>
    ''' Undoes addImage10_Click, working from the name kept in Line10.
    ''' </summary>
    Private Sub removeImage10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles removeImage10.Click
        Dim theFile As String = Book_Create.bookFolder.Text & "/" & Book_Create.bookName.Text & "/Graphics/Pictures/Books/" & Book_Create.bookName.Text & "/" & Line10.Text & ".png"
        MsgBox(theFile)
        ' The reopened copy supplies the height used to unlock the following lines.
        Dim myImage = New Bitmap(theFile)

        'Enable Line and add Button
        addImage10.Enabled = True
        removeImage10.Enabled = False
        Line10.Enabled = True
        Line10.Text = ""

        If myImage.Height > 22 Then
            Line11.Enabled = True
            addImage11.Enabled = True
            removeImage11.Enabled = False
            If myImage.Height > 44 Then
                Line12.Enabled = True
                addImage12.Enabled = True
                removeImage12.Enabled = False
                If myImage.Height > 66 Then
                    Line13.Enabled = True
                    addImage13.Enabled = True
                    removeImage13.Enabled = False
                    If myImage.Height > 88 Then
                        Line14.Enabled = True
                        addImage14.Enabled = True
                        removeImage14.Enabled = False
                    End If
                End If
            End If
        End If
        ' The bitmap must be released before the file below can be deleted.
        myImage.Dispose()
        bookSave.Enabled = True

        FileIO.FileSystem.DeleteFile(theFile, Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.DeletePermanently)
    End Sub

    Private Sub addImage11_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles addImage11.Click
        openImage.InitialDirectory = Application.StartupPath & "\PreFab\"

        picNum = picNum + 1

        Dim myResult As DialogResult = openImage.ShowDialog()
        If myResult = Windows.Forms.DialogResult.OK Then
            Dim fileExtension As String = System.IO.Path.GetExtension(openImage.FileName)
            If fileExtension.ToLower = ".png" Then
                'Load it into the picturebox
                Show_Image.myPic.ImageLocation = openImage.FileName
                myResult = Show_Image.ShowDialog()
                If myResult = Windows.Forms.DialogResult.OK Then
                    Show_Image.myPic.ImageLocation = ""
                    ' The stored name carries the shared picNum, so it differs from names on other
                    ' lines even for the same source file.
                    Line11.Text = "bi_" & System.IO.Path.GetFileNameWithoutExtension(openImage.FileName) & "_" & picNum

                    Dim chosenFile As String = openImage.FileName
                    Dim myImage As System.Drawing.Bitmap
                    myImage = New Bitmap(chosenFile)

                    If Book_Create.typeBook.Checked = True Then
                        maxWidth = 200
                    ElseIf Book_Create.typeScroll.Checked = True Then
                        maxWidth = 400
                    ElseIf Book_Create.typePaper.Checked = True Then
                        maxWidth = 500
                    End If
                    ' Too-wide pictures are reported with their width, too-tall ones with their
                    ' height. In both cases Line11 ends up empty.
                    If myImage.Width > maxWidth Then
                        Line11.Text = ""
                        MsgBox("The Image you have selected is too Wide to be displayed - " & myImage.Width & " px")
                    ElseIf myImage.Height > Free_Height(11) Then
                        Line11.Text = ""
                        MsgBox("The Image you have selected is too large to be displayed - " & myImage.Height & " px")
                    Else
                        'Do the copy here.
                        Dim source As String
                        Dim dest As String
                        source = openImage.FileName
                        ' The copy is written under the name now held in Line11.
                        dest = Book_Create.bookFolder.Text & "\" & Book_Create.bookName.Text & "\Graphics\Pictures\Books\" & Book_Create.bookName.Text & "\" & "bi_" & System.IO.Path.GetFileNameWithoutExtension(openImage.FileName) & "_" & picNum & ".png"

                        System.IO.File.Copy(source, dest, True)

                        'Enable remove R and disable Line
                        removeImage11.Enabled = True
                        Line11.Enabled = False
                        addImage11.Enabled = False

                        If myImage.Height > 22 Then
                            Line12.Enabled = False
                            addImage12.Enabled = False
                            If myImage.Height > 44 Then
                                Line13.Enabled = False
                                addImage13.Enabled = False
                                If myImage.Height > 66 Then
                                    Line14.Enabled = False
                                    addImage14.Enabled = False
                                End If
                            End If
                        End If
                    End If
                    ' Releases the file read for its size.
                    myImage.Dispose()
                End If
            Else
                MsgBox("You have chosen a file other than a PNG, you must use PNG files to ensure compatibility.", , "")
                Line11.Text = ""
            End If

        End If
    End Sub

    ''' <summary>
    ''' Undoes addImage11_Click, relying on Line11 still naming the copied file.
    ''' </summary>
    Private Sub removeImage11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles removeImage11.Click
        Dim theFile As String = Book_Create.bookFolder.Text & "/" & Book_Create.bookName.Text & "/Graphics/Pictures/Books/" & Book_Create.bookName.Text & "/" & Line11.Text & ".png"
        ' The picture must still exist at that path, since its height decides what is unlocked.
        Dim myImage = New Bitmap(theFile)

        'Enable Line and add Button
        addImage11.Enabled = True
        removeImage11.Enabled = False
        Line11.Enabled = True
        Line11.Text = ""

        If myImage.Height > 22 Then
            Line12.Enabled = True
            addImage12.Enabled = True
            removeImage12.Enabled = False
            If myImage.Height > 44 Then
                Line13.Enabled = True
                addImage13.Enabled = True
                removeImage13.Enabled = False
                If myImage.Height > 66 Then
                    Line14.Enabled = True
                    addImage14.Enabled = True
                    removeImage14.Enabled = False
                End If
            End If
        End If
        ' Disposed first so the delete below does not find the file in use.
        myImage.Dispose()
        bookSave.Enabled = True

        FileIO.FileSystem.DeleteFile(theFile, Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.DeletePermanently)
    End Sub

    Private Sub addImage12_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles addImage12.Click
        openImage.InitialDirectory = Application.StartupPath & "\PreFab\"

        picNum = picNum + 1

        Dim myResult As DialogResult = openImage.ShowDialog()
        If myResult = Windows.Forms.DialogResult.OK Then
            Dim fileExtension As String = System.IO.Path.GetExtension(openImage.FileName)
            If fileExtension.ToLower = ".png" Then
                'Load it into the picturebox
                Show_Image.myPic.ImageLocation = openImage.FileName
                myResult = Show_Image.ShowDialog()
                If myResult = Windows.Forms.DialogResult.OK Then
                    Show_Image.myPic.ImageLocation = ""
                    ' Line12 receives the name used for the copy, keeping add and remove in step.
                    Line12.Text = "bi_" & System.IO.Path.GetFileNameWithoutExtension(openImage.FileName) & "_" & picNum

                    Dim chosenFile As String = openImage.FileName
                    Dim myImage As System.Drawing.Bitmap
                    myImage = New Bitmap(chosenFile)

                    If Book_Create.typeBook.Checked = True Then
                        maxWidth = 200
                    ElseIf Book_Create.typeScroll.Checked = True Then
                        maxWidth = 400
                    ElseIf Book_Create.typePaper.Checked = True Then
                        maxWidth = 500
                    End If
                    ' For a book (limit 200), a 201 px wide picture is already rejected.
                    If myImage.Width > maxWidth Then
                        Line12.Text = ""
                        MsgBox("The Image you have selected is too Wide to be displayed - " & myImage.Width & " px")
                    ElseIf myImage.Height > Free_Height(12) Then
                        Line12.Text = ""
                        MsgBox("The Image you have selected is too large to be displayed - " & myImage.Height & " px")
                    Else
                        'Do the copy here.
                        Dim source As String
                        Dim dest As String
                        source = openImage.FileName
                        ' The file lands in the same per-book folder as every other line's
                        ' pictures.
                        dest = Book_Create.bookFolder.Text & "\" & Book_Create.bookName.Text & "\Graphics\Pictures\Books\" & Book_Create.bookName.Text & "\" & "bi_" & System.IO.Path.GetFileNameWithoutExtension(openImage.FileName) & "_" & picNum & ".png"

                        System.IO.File.Copy(source, dest, True)

                        'Enable remove R and disable Line
                        removeImage12.Enabled = True
                        Line12.Enabled = False
                        addImage12.Enabled = False

                        If myImage.Height > 22 Then
                            Line13.Enabled = False
                            addImage13.Enabled = False
                            If myImage.Height > 44 Then
                                Line14.Enabled = False
                                addImage14.Enabled = False
                            End If
                        End If
                    End If
                    ' Releases the picture file on every path through the checks.
                    myImage.Dispose()
                End If
            Else
                MsgBox("You have chosen a file other than a PNG, you must use PNG files to ensure compatibility.", , "")
                Line12.Text = ""
            End If

        End If
    End Sub

    ''' <summary>
    ''' Undoes addImage12_Click using the name still in Line12.
    ''' </summary>
    Private Sub removeImage12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles removeImage12.Click
        Dim theFile As String = Book_Create.bookFolder.Text & "/" & Book_Create.bookName.Text & "/Graphics/Pictures/Books/" & Book_Create.bookName.Text & "/" & Line12.Text & ".png"
        Dim myImage = New Bitmap(theFile)

        'Enable Line and add Button
        addImage12.Enabled = True
        removeImage12.Enabled = False
        Line12.Enabled = True
        Line12.Text = ""

        If myImage.Height > 22 Then
            Line13.Enabled = True
            addImage13.Enabled = True
            removeImage13.Enabled = False
            If myImage.Height > 44 Then
                Line14.Enabled = True
                addImage14.Enabled = True
                removeImage14.Enabled = False
            End If
        End If
        ' The bitmap is released before deleting, because it holds the file open.
        myImage.Dispose()
        bookSave.Enabled = True

        ' The picture is removed from disk permanently, with a dialog shown only on error.
        FileIO.FileSystem.DeleteFile(theFile, Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.DeletePermanently)
    End Sub
End Class
