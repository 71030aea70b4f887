' Lets the user place PNG images on the first three writing lines of the book form, take them off
' again, and read help text for the line editor and the preview. Adding an image works in stages:
' the user picks a file, confirms it in the Show_Image preview, and its width is checked against
' the book type chosen on Book_Create and its height against Free_Height. A passing image is then
' copied into the book's Graphics\Pictures\Books folder, and its generated name is written into
' the line. Each further 22 px of height locks one more following line and its add button, so one
' image can span several lines. Removing reads the copied file's height back to unlock the same
' run of lines, then deletes the file. The add and remove handlers for a line meet only through
' the line's text, which holds the copied file's name.
Partial Public Class Write_Book
    Inherits System.Windows.Forms.Form

    Private Sub helpImage1_Click(ByVal sender As System.Object, _
                                 ByVal e As System.EventArgs) _
                                 Handles helpImage1.Click

        Show_Help.helpBox.Text = "Use these lines to write your book, each line has a max length depending on the book type you chose." & cr & cr & "Use the 'I' button to add an image to the respective Line. " & _
                                 "When you add an image it will automatically read the size and decide how many lines it takes up and disable those lines. If an image is too big it will not insert it and will give you a warning message." & _
                                 cr & cr & "To remove an Image, press the 'R' button."
        ' Show is non-modal, so the editor stays usable while help is open; the same help window
        ' is reused by previewHelp_Click with its own text.
        Show_Help.Show()

    End Sub

    ''' <summary>
    ''' Reuses the help window to explain that the preview shows the raw text file being built.
    ''' </summary>
    Private Sub previewHelp_Click(ByVal sender As System.Object, _
                                  ByVal e As System.EventArgs) _
                                  Handles previewHelp.Click

        ' Replacing Text outright means whatever help was showing before is discarded rather than
        ' appended to.
        Show_Help.helpBox.Text = "The preview window is used for just that. A preview of what your book file looks like. This is not how it will look in RMXP, just a copy of the text file being created."
        Show_Help.Show()

    End Sub

    ''' <summary>
    ''' Inserts an image at Line01: choose, preview, size-check, copy into the book folder, then
    ''' lock every line the image covers.
    ''' </summary>
    Private Sub addImage1_Click(ByVal sender As System.Object, _
                                ByVal e As System.EventArgs) _
                                Handles addImage1.Click

        Dim myImage As String
        Dim myNewFile As String
        Dim theExtension As String
        Dim getSize As Bitmap

        ' The file dialog is pointed at the PreFab folder under the application directory each
        ' time, not at the last folder used.
        openImage.InitialDirectory = Application.StartupPath & "\PreFab\"

        ' picNum rises on every click, before the dialog opens, so a cancelled dialog or rejected
        ' image still uses up a number. The number makes two insertions of the same source file
        ' produce different names.
        picNum = picNum + 1

        ' If the dialog is cancelled, only picNum has changed.
        If openImage.ShowDialog() = Windows.Forms.DialogResult.OK Then
            theExtension = System.IO.Path.GetExtension(openImage.FileName)
            ' Only the extension is tested, case-insensitively, so "Map.PNG" passes; the file's
            ' contents are not inspected here.
            If theExtension.ToLower = ".png" Then
                Show_Image.myPic.ImageLocation = openImage.FileName
                ' Nothing below runs unless the user confirms the preview with OK; any other
                ' result leaves the line untouched.
                If Show_Image.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    ' The preview's image location is cleared once the preview closes, so the
                    ' preview form no longer refers to the chosen file.
                    Show_Image.myPic.ImageLocation = ""
                    ' The name is written before the size checks and blanked again if a check
                    ' fails. For example, "C:\art\map.png" with picNum 4 gives "bi_map_4", which
                    ' removeImage1_Click later turns back into the copied file's path.
                    Line01.Text = "bi_" & System.IO.Path.GetFileNameWithoutExtension(openImage.FileName) & "_" & picNum
                    myImage = openImage.FileName
                    ' The image is opened from the source file only to read its pixel size; if the
                    ' file cannot be decoded as an image, the constructor throws here.
                    getSize = New Bitmap(myImage)
                    ' The width limit follows the book type: Book 200 px, Scroll 400 px, Paper 500
                    ' px. If none of the three is checked, maxWidth keeps the value it already
                    ' held.
                    If Book_Create.typeBook.Checked = True Then
                        maxWidth = 200
                    ElseIf Book_Create.typeScroll.Checked = True Then
                        maxWidth = 400
                    ElseIf Book_Create.typePaper.Checked = True Then
                        maxWidth = 500
                    End If
                    ' Width is tested before height, so an image that is both too wide and too
                    ' tall reports only its width. A width equal to the limit passes: 200 px on a
                    ' Book is accepted, 201 px is not.
                    If getSize.Width > maxWidth Then
                        Line01.Text = ""
                        MsgBox("The Image you have selected is too Wide to be displayed - " & getSize.Width & " px")
                    ElseIf getSize.Height > Free_Height(1) Then
                        Line01.Text = ""
                        MsgBox("The Image you have selected is too Tall to be displayed - " & getSize.Height & " px")
                    Else
                        ' The destination is
                        ' <bookFolder>\<bookName>\Graphics\Pictures\Books\<bookName>\ plus the
                        ' same "bi_..._n" name put in Line01 and ".png", so the text in the line
                        ' is exactly the file's base name.
                        myNewFile = Book_Create.bookFolder.Text & "\" & Book_Create.bookName.Text & _
                                         "\Graphics\Pictures\Books\" & Book_Create.bookName.Text & "\bi_" & _
                                          System.IO.Path.GetFileNameWithoutExtension(openImage.FileName) & "_" & picNum & ".png"
                        ' Overwrite is True, so a file already at that path is replaced instead of
                        ' raising an error.
                        System.IO.File.Copy(myImage, myNewFile, True)
                        ' From here the line shows the image name, cannot be edited, and can only
                        ' be freed with removeImage1.
                        removeImage1.Enabled = True
                        addImage1.Enabled = False
                        Line01.Enabled = False
                        ' Each nested test covers one more line per 22 px, so an image of height h
                        ' covers ceil(h/22) lines starting at Line01. A 22 px image covers Line01
                        ' only, 23 px covers Line01–Line02, and 50 px covers Line01–Line03. Only
                        ' the text box and add button of a covered line are disabled; its remove
                        ' button is not touched.
                        If getSize.Height > 22 Then
                            Line02.Enabled = False
                            addImage2.Enabled = False
                            If getSize.Height > 44 Then
                                Line03.Enabled = False
                                addImage3.Enabled = False
                                If getSize.Height > 66 Then
                                    Line04.Enabled = False
                                    addImage4.Enabled = False
                                    If getSize.Height > 88 Then
                                        Line05.Enabled = False
                                        addImage5.Enabled = False
                                        If getSize.Height > 110 Then
                                            Line06.Enabled = False
                                            addImage6.Enabled = False
                                            If getSize.Height > 132 Then
                                                Line07.Enabled = False
                                                addImage7.Enabled = False
                                                If getSize.Height > 154 Then
                                                    Line08.Enabled = False
                                                    addImage8.Enabled = False
                                                    If getSize.Height > 176 Then
                                                        Line09.Enabled = False
                                                        addImage9.Enabled = False
                                                        If getSize.Height > 198 Then
                                                            Line10.Enabled = False
                                                            addImage10.Enabled = False
                                                            If getSize.Height > 220 Then
                                                                Line11.Enabled = False
                                                                addImage11.Enabled = False
                                                                If getSize.Height > 242 Then
                                                                    Line12.Enabled = False
                                                                    addImage12.Enabled = False
                                                                    If getSize.Height > 264 Then
                                                                        Line13.Enabled = False
                                                                        addImage13.Enabled = False
                                                                        ' This is the deepest test: an image over 286 px
                                                                        ' covers all fourteen lines, Line01 to Line14. No
                                                                        ' line beyond Line14 is locked, whatever the height.
                                                                        If getSize.Height > 286 Then
                                                                            Line14.Enabled = False
                                                                            addImage14.Enabled = False
                                                                        End If
                                                                    End If
                                                                End If
                                                            End If
                                                        End If
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                    ' The Bitmap exists only on the preview-OK path, so it is disposed here on
                    ' every outcome of the size checks, releasing its hold on the source file.
                    getSize.Dispose()
                End If
            Else
                ' On a non-PNG choice the line is blanked, although nothing was written to it on
                ' this path.
                MsgBox("You have chosen a file other than a PNG, you must use PNG files to ensure compatibility.", , "")
                Line01.Text = ""
            End If
        End If

    End Sub

    ''' <summary>
    ''' Reverses addImage1_Click. It reopens the copied image to learn its height, unlocks the lines
    ''' it covered and deletes the copy.
    ''' </summary>
    Private Sub removeImage1_Click(ByVal sender As System.Object, _
                                   ByVal e As System.EventArgs) _
                                   Handles removeImage1.Click

        Dim myImage As String
        Dim getSize As Bitmap

        ' The path must be built from Line01.Text before that text is cleared a few steps below.
        ' Forward slashes work as separators in Windows paths. If the file is not there, the
        ' Bitmap constructor throws before any control has changed.
        myImage = Book_Create.bookFolder.Text & "/" & Book_Create.bookName.Text & "/Graphics/Pictures/Books/" & _
                  Book_Create.bookName.Text & "/" & Line01.Text & ".png"
        ' The copy has the same pixels as the source, so its height gives the same count of
        ' covered lines as at insertion.
        getSize = New Bitmap(myImage)
        addImage1.Enabled = True
        removeImage1.Enabled = False
        Line01.Enabled = True
        Line01.Text = ""
        ' The same 22 px steps apply as in addImage1_Click. For example, a 50 px image re-enables
        ' Line02 and Line03 with their add buttons, while their remove buttons are switched off
        ' because those lines hold no image of their own.
        If getSize.Height > 22 Then
            Line02.Enabled = True
            addImage2.Enabled = True
            removeImage2.Enabled = False
            If getSize.Height > 44 Then
                Line03.Enabled = True
                addImage3.Enabled = True
                removeImage3.Enabled = False
                If getSize.Height > 66 Then
                    Line04.Enabled = True
                    addImage4.Enabled = True
                    removeImage4.Enabled = False
                    If getSize.Height > 88 Then
                        Line05.Enabled = True
                        addImage5.Enabled = True
                        removeImage5.Enabled = False
                        If getSize.Height > 110 Then
                            Line06.Enabled = True
                            addImage6.Enabled = True
                            removeImage6.Enabled = False
                            If getSize.Height > 132 Then
                                Line07.Enabled = True
                                addImage7.Enabled = True
                                removeImage7.Enabled = False
                                If getSize.Height > 154 Then
                                    Line08.Enabled = True
                                    addImage8.Enabled = True
                                    removeImage8.Enabled = False
                                    If getSize.Height > 176 Then
                                        Line09.Enabled = True
                                        addImage9.Enabled = True
                                        removeImage9.Enabled = False
                                        If getSize.Height > 198 Then
                                            Line10.Enabled = True
                                            addImage10.Enabled = True
                                            removeImage10.Enabled = False
                                            If getSize.Height > 220 Then
                                                Line11.Enabled = True
                                                addImage11.Enabled = True
                                                removeImage11.Enabled = False
                                                If getSize.Height > 242 Then
                                                    Line12.Enabled = True
                                                    addImage12.Enabled = True
                                                    removeImage12.Enabled = False
                                                    If getSize.Height > 264 Then
                                                        Line13.Enabled = True
                                                        addImage13.Enabled = True
                                                        removeImage13.Enabled = False
                                                        If getSize.Height > 286 Then
                                                            Line14.Enabled = True
                                                            addImage14.Enabled = True
                                                            removeImage14.Enabled = False
                                                        End If
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If
        ' The Bitmap keeps the file open while it exists, so it is disposed before DeleteFile;
        ' reversing the two would make the delete hit a locked file.
        getSize.Dispose()
        ' Saving is made available again once an image has been taken out.
        bookSave.Enabled = True
        ' The copy is deleted permanently, bypassing the Recycle Bin, and a dialog appears only if
        ' the delete fails.
        FileIO.FileSystem.DeleteFile(myImage, Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, _
                                          Microsoft.VisualBasic.FileIO.RecycleOption.DeletePermanently)
    End Sub

    ''' <summary>
    ''' Same flow as addImage1_Click, but the image starts at Line02 and is checked against
    ''' Free_Height(2).
    ''' </summary>
    Private Sub addImage2_Click(ByVal sender As System.Object, _
                                ByVal e As System.EventArgs) _
                                Handles addImage2.Click

        Dim myImage As String
        Dim myNewFile As String
        Dim theExtension As String
        Dim getSize As Bitmap

        openImage.InitialDirectory = Application.StartupPath & "\PreFab\"

        ' As with Line01, the counter advances even if the user backs out.
        picNum = picNum + 1

        If openImage.ShowDialog() = Windows.Forms.DialogResult.OK Then
            theExtension = System.IO.Path.GetExtension(openImage.FileName)
            If theExtension.ToLower = ".png" Then
                Show_Image.myPic.ImageLocation = openImage.FileName
                If Show_Image.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    Show_Image.myPic.ImageLocation = ""
                    Line02.Text = "bi_" & System.IO.Path.GetFileNameWithoutExtension(openImage.FileName) & "_" & picNum
                    myImage = openImage.FileName
                    getSize = New Bitmap(myImage)
                    If Book_Create.typeBook.Checked = True Then
                        maxWidth = 200
                    ElseIf Book_Create.typeScroll.Checked = True Then
                        maxWidth = 400
                    ElseIf Book_Create.typePaper.Checked = True Then
                        maxWidth = 500
                    End If
                    If getSize.Width > maxWidth Then
                        Line02.Text = ""
                        ' This message also reports the limit in force. For example, a 450 px
                        ' image on a Scroll shows "450 px (400)".
                        MsgBox("The Image you have selected is too Wide to be displayed - " & getSize.Width & _
                               " px (" & maxWidth & ")")
                    ElseIf getSize.Height > Free_Height(2) Then
                        Line02.Text = ""
                        MsgBox("The Image you have selected is too large to be displayed - " & getSize.Height & " px")
                    Else
                        ' The path is built exactly as for Line01, so Line02.Text names the copied
                        ' file.
                        myNewFile = Book_Create.bookFolder.Text & "\" & Book_Create.bookName.Text & _
                                         "\Graphics\Pictures\Books\" & Book_Create.bookName.Text & "\bi_" & _
                                        System.IO.Path.GetFileNameWithoutExtension(openImage.FileName) & "_" & picNum & ".png"
                        System.IO.File.Copy(myImage, myNewFile, True)
                        ' Only Line02's own remove button is turned on; the following lines the
                        ' image covers get none.
                        removeImage2.Enabled = True
                        Line02.Enabled = False
                        addImage2.Enabled = False
                        ' The thresholds are the same, but the covered lines shift down by one. A
                        ' 50 px image locks Line02, Line03 and Line04. The chain stops at Line14,
                        ' reached by images over 264 px, so at most thirteen lines are covered.
                        If getSize.Height > 22 Then
                            Line03.Enabled = False
                            addImage3.Enabled = False
                            If getSize.Height > 44 Then
                                Line04.Enabled = False
                                addImage4.Enabled = False
                                If getSize.Height > 66 Then
                                    Line05.Enabled = False
                                    addImage5.Enabled = False
                                    If getSize.Height > 88 Then
                                        Line06.Enabled = False
                                        addImage6.Enabled = False
                                        If getSize.Height > 110 Then
                                            Line07.Enabled = False
                                            addImage7.Enabled = False
                                            If getSize.Height > 132 Then
                                                Line08.Enabled = False
                                                addImage8.Enabled = False
                                                If getSize.Height > 154 Then
                                                    Line09.Enabled = False
                                                    addImage9.Enabled = False
                                                    If getSize.Height > 176 Then
                                                        Line10.Enabled = False
                                                        addImage10.Enabled = False
                                                        If getSize.Height > 198 Then
                                                            Line11.Enabled = False
                                                            addImage11.Enabled = False
                                                            If getSize.Height > 220 Then
                                                                Line12.Enabled = False
                                                                addImage12.Enabled = False
                                                                If getSize.Height > 242 Then
                                                                    Line13.Enabled = False
                                                                    addImage13.Enabled = False
                                                                    If getSize.Height > 264 Then
                                                                        Line14.Enabled = False
                                                                        addImage14.Enabled = False
                                                                    End If
                                                                End If
                                                            End If
                                                        End If
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                    ' The Bitmap is released whether the image was accepted or rejected, as long
                    ' as the preview was confirmed.
                    getSize.Dispose()
                End If
            Else
                MsgBox("You have chosen a file other than a PNG, you must use PNG files to ensure compatibility.", , "")
                ' Blanks Line02 after a non-PNG choice, as is done for Line01.
                Line02.Text = ""
            End If
        End If

    End Sub

    ''' <summary>
    ''' Undoes addImage2_Click using the height of the file named in Line02.
    ''' </summary>
    Private Sub removeImage2_Click(ByVal sender As System.Object, _
                                   ByVal e As System.EventArgs) _
                                   Handles removeImage2.Click

        Dim myImage As String
        Dim getSize As Bitmap

        ' The text must still hold the image name when this path is built; it is cleared only
        ' after the Bitmap has been opened.
        myImage = Book_Create.bookFolder.Text & "/" & Book_Create.bookName.Text & "/Graphics/Pictures/Books/" & _
                  Book_Create.bookName.Text & "/" & Line02.Text & ".png"
        getSize = New Bitmap(myImage)
        addImage2.Enabled = True
        removeImage2.Enabled = False
        Line02.Enabled = True
        Line02.Text = ""
        ' A 50 px image re-enables Line03 and Line04 and their add buttons. The nesting ends at
        ' Line14 for heights over 264 px, mirroring the insertion.
        If getSize.Height > 22 Then
            Line03.Enabled = True
            addImage3.Enabled = True
            removeImage3.Enabled = False
            If getSize.Height > 44 Then
                Line04.Enabled = True
                addImage4.Enabled = True
                removeImage4.Enabled = False
                If getSize.Height > 66 Then
                    Line05.Enabled = True
                    addImage5.Enabled = True
                    removeImage5.Enabled = False
                    If getSize.Height > 88 Then
                        Line06.Enabled = True
                        addImage6.Enabled = True
                        removeImage6.Enabled = False
                        If getSize.Height > 110 Then
                            Line07.Enabled = True
                            addImage7.Enabled = True
                            removeImage7.Enabled = False
                            If getSize.Height > 132 Then
                                Line08.Enabled = True
                                addImage8.Enabled = True
                                removeImage8.Enabled = False
                                If getSize.Height > 154 Then
                                    Line09.Enabled = True
                                    addImage9.Enabled = True
                                    removeImage9.Enabled = False
                                    If getSize.Height > 176 Then
                                        Line10.Enabled = True
                                        addImage10.Enabled = True
                                        removeImage10.Enabled = False
                                        If getSize.Height > 198 Then
                                            Line11.Enabled = True
                                            addImage11.Enabled = True
                                            removeImage11.Enabled = False
                                            If getSize.Height > 220 Then
                                                Line12.Enabled = True
                                                addImage12.Enabled = True
                                                removeImage12.Enabled = False
                                                If getSize.Height > 242 Then
                                                    Line13.Enabled = True
                                                    addImage13.Enabled = True
                                                    removeImage13.Enabled = False
                                                    If getSize.Height > 264 Then
                                                        Line14.Enabled = True
                                                        addImage14.Enabled = True
                                                        removeImage14.Enabled = False
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If
        ' Disposing first releases the file so the permanent delete below can remove it.
        getSize.Dispose()
        ' Saving is enabled again, just as after removing the Line01 image.
        bookSave.Enabled = True
        FileIO.FileSystem.DeleteFile(myImage, Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, _
                                          Microsoft.VisualBasic.FileIO.RecycleOption.DeletePermanently)
    End Sub

    ''' <summary>
    ''' Same flow again, for an image starting at Line03, limited by Free_Height(3).
    ''' </summary>
    Private Sub addImage3_Click(ByVal sender As System.Object, _
                                ByVal e As System.EventArgs) _
                                Handles addImage3.Click

        Dim myImage As String
        Dim myNewFile As String
        Dim theExtension As String
        Dim getSize As Bitmap

        openImage.InitialDirectory = Application.StartupPath & "\PreFab\"

        ' The shared counter keeps increasing across all lines, so names from different lines
        ' never reuse a number during one run.
        picNum = picNum + 1

        If openImage.ShowDialog() = Windows.Forms.DialogResult.OK Then
            theExtension = System.IO.Path.GetExtension(openImage.FileName)
            If theExtension.ToLower = ".png" Then
                Show_Image.myPic.ImageLocation = openImage.FileName
                If Show_Image.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    Show_Image.myPic.ImageLocation = ""
                    ' For example, "scroll.png" with picNum 7 becomes "bi_scroll_7" in Line03.
                    Line03.Text = "bi_" & System.IO.Path.GetFileNameWithoutExtension(openImage.FileName) & "_" & picNum
                    myImage = openImage.FileName
                    getSize = New Bitmap(myImage)
                    If Book_Create.typeBook.Checked = True Then
                        maxWidth = 200
                    ElseIf Book_Create.typeScroll.Checked = True Then
                        maxWidth = 400
                    ElseIf Book_Create.typePaper.Checked = True Then
                        maxWidth = 500
                    End If
                    ' The same width limits apply as for the other lines; only the starting line
                    ' differs.
                    If getSize.Width > maxWidth Then
                        Line03.Text = ""
                        MsgBox("The Image you have selected is too Wide to be displayed - " & getSize.Width & " px")
                    ElseIf getSize.Height > Free_Height(3) Then
                        Line03.Text = ""
                        MsgBox("The Image you have selected is too large to be displayed - " & getSize.Height & " px")
                    Else
                        myNewFile = Book_Create.bookFolder.Text & "\" & Book_Create.bookName.Text & _
                                         "\Graphics\Pictures\Books\" & Book_Create.bookName.Text & "\bi_" & _
                                          System.IO.Path.GetFileNameWithoutExtension(openImage.FileName) & "_" & picNum & ".png"
                        ' An existing file of the same name in the book's picture folder is
                        ' overwritten.
                        System.IO.File.Copy(myImage, myNewFile, True)
                        removeImage3.Enabled = True
                        Line03.Enabled = False
                        addImage3.Enabled = False
                        ' Now the covered lines start at Line03. A 100 px image passes the 22, 44,
                        ' 66 and 88 tests but not 110, so it locks Line03 through Line07.
                        If getSize.Height > 22 Then
                            Line04.Enabled = False
                            addImage4.Enabled = False
                            If getSize.Height > 44 Then
                                Line05.Enabled = False
                                addImage5.Enabled = False
                                If getSize.Height > 66 Then
                                    Line06.Enabled = False
                                    addImage6.Enabled = False
                                    If getSize.Height > 88 Then
                                        Line07.Enabled = False
                                        addImage7.Enabled = False
                                        If getSize.Height > 110 Then
                                            Line08.Enabled = False
                                            addImage8.Enabled = False
                                            If getSize.Height > 132 Then
                                                Line09.Enabled = False
                                                addImage9.Enabled = False
                                                If getSize.Height > 154 Then
                                                    Line10.Enabled = False
                                                    addImage10.Enabled = False
                                                    If getSize.Height > 176 Then
                                                        Line11.Enabled = False
                                                        addImage11.Enabled = False
                                                        If getSize.Height > 198 Then
                                                            Line12.Enabled = False
                                                            addImage12.Enabled = False
                                                            If getSize.Height > 220 Then
                                                                Line13.Enabled = False
                                                                addImage13.Enabled = False
                                                                ' The last test is over 242 px, which reaches
                                                                ' Line14; at most twelve lines can be covered from
                                                                ' Line03.
                                                                If getSize.Height > 242 Then
                                                                    Line14.Enabled = False
                                                                    addImage14.Enabled = False
                                                                End If
                                                            End If
                                                        End If
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                    ' The Bitmap is disposed after the checks so the source image file is not kept
                    ' open by this form.
                    getSize.Dispose()
                End If
            Else
                MsgBox("You have chosen a file other than a PNG, you must use PNG files to ensure compatibility.", , "")
                ' Blanks Line03 after a non-PNG choice.
                Line03.Text = ""
            End If
        End If

    End Sub

    ''' <summary>
    ''' Undoes addImage3_Click: it frees Line03 and the lines below it that the image covered, then
    ''' deletes the copied PNG.
    ''' </summary>
    Private Sub removeImage3_Click(ByVal sender As System.Object, _
                                   ByVal e As System.EventArgs) _
                                   Handles removeImage3.Click

        Dim myImage As String
        Dim getSize As Bitmap

        ' The file name comes only from Line03.Text, so the text must be unchanged since insertion
        ' for the right file to be found.
        myImage = Book_Create.bookFolder.Text & "/" & Book_Create.bookName.Text & "/Graphics/Pictures/Books/" & _
          Book_Create.bookName.Text & "/" & Line03.Text & ".png"
        getSize = New Bitmap(myImage)
        addImage3.Enabled = True
        removeImage3.Enabled = False
        Line03.Enabled = True
        Line03.Text = ""
        ' The steps match the insertion. A 100 px image re-enables Line04–Line07 with their add
        ' buttons and turns their remove buttons off.
        If getSize.Height > 22 Then
            Line04.Enabled = True
            addImage4.Enabled = True
            removeImage4.Enabled = False
            If getSize.Height > 44 Then
                Line05.Enabled = True
                addImage5.Enabled = True
                removeImage5.Enabled = False
                If getSize.Height > 66 Then
                    Line06.Enabled = True
                    addImage6.Enabled = True
                    removeImage6.Enabled = False
                    If getSize.Height > 88 Then
                        Line07.Enabled = True
                        addImage7.Enabled = True
                        removeImage7.Enabled = False
                        If getSize.Height > 110 Then
                            Line08.Enabled = True
                            addImage8.Enabled = True
                            removeImage8.Enabled = False
                            If getSize.Height > 132 Then
                                Line09.Enabled = True
                                addImage9.Enabled = True
                                removeImage9.Enabled = False
                                If getSize.Height > 154 Then
                                    Line10.Enabled = True
                                    addImage10.Enabled = True
                                    removeImage10.Enabled = False
                                    If getSize.Height > 176 Then
                                        Line11.Enabled = True
                                        addImage11.Enabled = True
                                        removeImage11.Enabled = False
                                        If getSize.Height > 198 Then
                                            Line12.Enabled = True
                                            addImage12.Enabled = True
                                            removeImage12.Enabled = False
                                            If getSize.Height > 220 Then
                                                Line13.Enabled = True
                                                addImage13.Enabled = True
                                                removeImage13.Enabled = False
                                                If getSize.Height > 242 Then
                                                    Line14.Enabled = True
                                                    addImage14.Enabled = True
                                                    removeImage14.Enabled = False
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If
        ' This releases the image file before it is deleted below.
        getSize.Dispose()
        ' As in the other remove handlers, saving is made possible again.
        bookSave.Enabled = True
        ' The file is removed permanently rather than sent to the Recycle Bin, so an image removed
        ' from Line03 cannot be recovered from there.
        FileIO.FileSystem.DeleteFile(myImage, Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, _
                                          Microsoft.VisualBasic.FileIO.RecycleOption.DeletePermanently)
    End Sub

End Class
