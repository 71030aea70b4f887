Partial Public Class Write_Book
    Inherits System.Windows.Forms.Form

    Private Sub addImage4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles addImage4.Click
        ' Each time this handler runs, the file dialog is pointed at the PreFab folder under the
        ' application's startup folder.
        openImage.InitialDirectory = Application.StartupPath & "\PreFab\"
        ' picNum is shared by all the add handlers and goes up before the dialog is shown. So the
        ' suffix differs on every click, and numbers skip whenever the user cancels or a picture
        ' is rejected.
        picNum = picNum + 1

        Dim myResult As DialogResult
        ' On Cancel nothing else happens; only the picNum increment above remains.
        myResult = openImage.ShowDialog()
        Dim imageLoc As String
        Dim tmpExtn As String
        ' Everything below, including the preview, size checks and copy, happens only once the
        ' user confirms a file.
        If myResult = Windows.Forms.DialogResult.OK Then
            ' GetExtension returns the last extension with its dot, for example ".PNG" for
            ' "Tree.PNG", which ToLower turns into ".png".
            tmpExtn = IO.Path.GetExtension(openImage.FileName)
            ' Only the extension is checked, without regard to case. The file content is first
            ' decoded by the Bitmap below, which throws if it is not a valid image.
            If tmpExtn.ToLower = ".png" Then
                ' Setting ImageLocation makes the preview box load the picture from that path.
                Show_Image.myPic.ImageLocation = openImage.FileName
                ' The picture is previewed and must be confirmed before anything is named or
                ' copied; any result other than OK leaves the line and the book folder untouched.
                myResult = Show_Image.ShowDialog()
                ' A confirmed preview is the only path that writes a name into Line04 or copies
                ' anything.
                If myResult = Windows.Forms.DialogResult.OK Then
                    ' Clears the preview so the dialog does not keep showing this picture on its
                    ' next use.
                    Show_Image.myPic.ImageLocation = ""
                    ' The line text stores the copy's file name without extension, and
                    ' removeImage4_Click rebuilds the path from it, so the text must match the
                    ' copied file exactly. It is cleared again if a size check fails.
                    Line04.Text = "bi_" & IO.Path.GetFileNameWithoutExtension(openImage.FileName) & "_" & picNum
                    imageLoc = openImage.FileName
                    ' The Bitmap keeps the source file open until the Dispose below, which runs
                    ' whether the picture is accepted or rejected.
                    Dim myImg As New Bitmap(imageLoc)
                    ' maxWidth is a shared field. If none of the three type options is checked, it
                    ' keeps whatever value it already held from an earlier add.
                    If Book_Create.typeBook.Checked Then
                        ' Book type allows 200 px, scroll 400 px and paper 500 px. A picture
                        ' exactly at the limit passes, because the test below is a strict
                        ' greater-than.
                        maxWidth = 200
                    ElseIf Book_Create.typeScroll.Checked Then
                        maxWidth = 400
                    ElseIf Book_Create.typePaper.Checked Then
                        maxWidth = 500
                    End If

                    ' Width is checked before height, so a picture both too wide and too tall
                    ' reports only its width.
                    If myImg.Width > maxWidth Then
                        Line04.Text = ""
                        ' The message reports the measured width; the allowed limit itself is not
                        ' shown to the user.
                        MsgBox("The Image you have selected is too Wide to be displayed - " & myImg.Width & " px")
                    ElseIf myImg.Height > Free_Height(4) Then
                        ' The height limit comes from Free_Height called with this line's number,
                        ' 4; a picture exactly that tall is accepted.
                        Line04.Text = ""
                        ' The message reports the picture's height, not the limit from
                        ' Free_Height(4).
                        MsgBox("The Image you have selected is too large to be displayed - " & myImg.Height & " px")
                    Else
                        ' The destination folder must already exist, because File.Copy does not
                        ' create folders. Overwrite is on, so a file of the same name is replaced.
                        Dim destFile As String = Book_Create.bookFolder.Text & "\" & Book_Create.bookName.Text & "\Graphics\Pictures\Books\" & Book_Create.bookName.Text _
                            & "\bi_" & IO.Path.GetFileNameWithoutExtension(openImage.FileName) & "_" & picNum & ".png"
                        ' The copy runs before any line is locked, so if it throws, no line or
                        ' button is locked.
                        System.IO.File.Copy(imageLoc, destFile, True)

                        ' Locking Line04 stops its text, which is the file name, from being edited
                        ' while the picture is placed.
                        removeImage4.Enabled = True
                        Line04.Enabled = False
                        addImage4.Enabled = False
                        If myImg.Height > 22 Then
                            Line05.Enabled = False
                            addImage5.Enabled = False
                            If myImg.Height > 44 Then
                                Line06.Enabled = False
                                addImage6.Enabled = False
                                If myImg.Height > 66 Then
                                    Line07.Enabled = False
                                    addImage7.Enabled = False
                                    If myImg.Height > 88 Then
                                        Line08.Enabled = False
                                        addImage8.Enabled = False
                                        If myImg.Height > 110 Then
                                            Line09.Enabled = False
                                            addImage9.Enabled = False
                                            If myImg.Height > 132 Then
                                                Line10.Enabled = False
                                                addImage10.Enabled = False
                                                If myImg.Height > 154 Then
                                                    Line11.Enabled = False
                                                    addImage11.Enabled = False
                                                    If myImg.Height > 176 Then
                                                        Line12.Enabled = False
                                                        addImage12.Enabled = False
                                                        If myImg.Height > 198 Then
                                                            Line13.Enabled = False
                                                            addImage13.Enabled = False
                                                            If myImg.Height > 220 Then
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
                    ' Reached after both size rejections and a successful copy; a rejected preview
                    ' never creates the Bitmap at all.
                    myImg.Dispose()
                End If
            Else
                ' The preview is not shown and no copy is made for any extension other than .png.
                MsgBox("You have chosen a file other than a PNG, you must use PNG files to ensure compatibility.", , "")
                Line04.Text = ""
            End If
        End If
    End Sub

    Private Sub removeImage4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles removeImage4.Click
        ' The path is rebuilt from the book folder, the book name and the Line04 text, so all
        ' three must still match what they were when the picture was added.
        Dim destFile As String = Book_Create.bookFolder.Text & "/" & Book_Create.bookName.Text & "/Graphics/Pictures/Books/" & Book_Create.bookName.Text _
                    & "/" & Line04.Text & ".png"
        ' Height is read from the copy, not the source, so the unlock range matches the lock range
        ' only while the copy is unchanged since it was added.
        Dim myImg As New Bitmap(destFile)
        ' The Bitmap is created before any control changes. If the copy is missing or unreadable,
        ' its constructor throws and the line stays locked with its name intact.
        addImage4.Enabled = True
        ' Disabling remove leaves only the add button live, so the same copy cannot be deleted
        ' twice.
        removeImage4.Enabled = False
        ' Line04 becomes editable again, ready for typed text or a new picture.
        Line04.Enabled = True
        ' destFile was built above from this text, so clearing it must come after that line.
        Line04.Text = ""
        If myImg.Height > 22 Then
            Line05.Enabled = True
            addImage5.Enabled = True
            removeImage5.Enabled = False
            If myImg.Height > 44 Then
                Line06.Enabled = True
                addImage6.Enabled = True
                removeImage6.Enabled = False
                If myImg.Height > 66 Then
                    Line07.Enabled = True
                    addImage7.Enabled = True
                    removeImage7.Enabled = False
                    If myImg.Height > 88 Then
                        Line08.Enabled = True
                        addImage8.Enabled = True
                        removeImage8.Enabled = False
                        If myImg.Height > 110 Then
                            Line09.Enabled = True
                            addImage9.Enabled = True
                            removeImage9.Enabled = False
                            If myImg.Height > 132 Then
                                Line10.Enabled = True
                                addImage10.Enabled = True
                                removeImage10.Enabled = False
                                If myImg.Height > 154 Then
                                    Line11.Enabled = True
                                    addImage11.Enabled = True
                                    removeImage11.Enabled = False
                                    If myImg.Height > 176 Then
                                        Line12.Enabled = True
                                        addImage12.Enabled = True
                                        removeImage12.Enabled = False
                                        If myImg.Height > 198 Then
                                            Line13.Enabled = True
                                            addImage13.Enabled = True
                                            removeImage13.Enabled = False
                                            If myImg.Height > 220 Then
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
        ' The Bitmap must be disposed before DeleteFile, because GDI+ holds the file open while
        ' the Bitmap exists, and the delete would then fail.
        myImg.Dispose()
        ' Saving is enabled after a removal, while addImage4_Click to addImage7_Click never change
        ' bookSave.
        bookSave.Enabled = True

        ' Deletes permanently, bypassing the Recycle Bin; a dialog appears only on error.
        FileIO.FileSystem.DeleteFile(destFile, Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.DeletePermanently)
    End Sub

    Private Sub addImage5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles addImage5.Click
        openImage.InitialDirectory = Application.StartupPath & "\PreFab\"
        ' The number comes from the same picNum counter as the other add buttons, so pictures on
        ' different lines get different suffixes.
        picNum = picNum + 1

        Dim myResult As DialogResult
        myResult = openImage.ShowDialog()
        Dim imageLoc As String
        Dim tmpExtn As String
        If myResult = Windows.Forms.DialogResult.OK Then
            tmpExtn = IO.Path.GetExtension(openImage.FileName)
            ' The comparison ignores case, so ".PNG" and ".Png" pass as well.
            If tmpExtn.ToLower = ".png" Then
                ' One Show_Image form serves every add button, and its box is cleared only after a
                ' confirmed preview.
                Show_Image.myPic.ImageLocation = openImage.FileName
                myResult = Show_Image.ShowDialog()
                If myResult = Windows.Forms.DialogResult.OK Then
                    Show_Image.myPic.ImageLocation = ""
                    ' For example, picking "C:\Art\tree.png" when picNum has reached 3 sets the
                    ' text to "bi_tree_3".
                    Line05.Text = "bi_" & IO.Path.GetFileNameWithoutExtension(openImage.FileName) & "_" & picNum
                    imageLoc = openImage.FileName
                    Dim myImg As New Bitmap(imageLoc)
                    ' The type is read from the Book_Create form at the moment of adding, so
                    ' changing the type later does not re-check pictures already placed.
                    If Book_Create.typeBook.Checked Then
                        maxWidth = 200
                    ElseIf Book_Create.typeScroll.Checked Then
                        maxWidth = 400
                    ElseIf Book_Create.typePaper.Checked Then
                        maxWidth = 500
                    End If

                    If myImg.Width > maxWidth Then
                        Line05.Text = ""
                        MsgBox("The Image you have selected is too Wide to be displayed - " & myImg.Width & " px")
                    ElseIf myImg.Height > Free_Height(5) Then
                        ' Free_Height receives 5 here, the number of this line.
                        Line05.Text = ""
                        MsgBox("The Image you have selected is too large to be displayed - " & myImg.Height & " px")
                    Else
                        ' The copy keeps the source's base name with the bi_ prefix and picNum
                        ' suffix. It therefore equals Line05.Text plus .png, which
                        ' removeImage5_Click relies on.
                        Dim destFile As String = Book_Create.bookFolder.Text & "\" & Book_Create.bookName.Text & "\Graphics\Pictures\Books\" & Book_Create.bookName.Text _
                            & "\bi_" & IO.Path.GetFileNameWithoutExtension(openImage.FileName) & "_" & picNum & ".png"
                        ' The copy runs before any line is locked, so if it throws, no line or
                        ' button is locked.
                        System.IO.File.Copy(imageLoc, destFile, True)
                        removeImage5.Enabled = True
                        Line05.Enabled = False
                        addImage5.Enabled = False
                        ' Only later lines and their add buttons are disabled below; their remove
                        ' buttons keep whatever state they had.
                        If myImg.Height > 22 Then
                            Line06.Enabled = False
                            addImage6.Enabled = False
                            If myImg.Height > 44 Then
                                Line07.Enabled = False
                                addImage7.Enabled = False
                                If myImg.Height > 66 Then
                                    Line08.Enabled = False
                                    addImage8.Enabled = False
                                    If myImg.Height > 88 Then
                                        Line09.Enabled = False
                                        addImage9.Enabled = False
                                        If myImg.Height > 110 Then
                                            Line10.Enabled = False
                                            addImage10.Enabled = False
                                            If myImg.Height > 132 Then
                                                Line11.Enabled = False
                                                addImage11.Enabled = False
                                                If myImg.Height > 154 Then
                                                    Line12.Enabled = False
                                                    addImage12.Enabled = False
                                                    If myImg.Height > 176 Then
                                                        Line13.Enabled = False
                                                        addImage13.Enabled = False
                                                        If myImg.Height > 198 Then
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
                    ' Disposal releases the source file, so it is no longer held open once this
                    ' handler returns.
                    myImg.Dispose()
                End If
            Else
                ' Non-PNG choices end here, with no preview, copy or lock.
                MsgBox("You have chosen a file other than a PNG, you must use PNG files to ensure compatibility.", , "")
                Line05.Text = ""
            End If
        End If
    End Sub

    Private Sub removeImage5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles removeImage5.Click
        ' This path uses forward slashes where the add handler used backslashes. Windows accepts
        ' either, so both name the same file.
        Dim destFile As String = Book_Create.bookFolder.Text & "/" & Book_Create.bookName.Text & "/Graphics/Pictures/Books/" & Book_Create.bookName.Text _
                    & "/" & Line05.Text & ".png"
        Dim myImg As New Bitmap(destFile)
        addImage5.Enabled = True
        removeImage5.Enabled = False
        Line05.Enabled = True
        ' The name is already captured in destFile, so clearing the text here does not change
        ' which file is deleted below.
        Line05.Text = ""
        ' Same thresholds as addImage5_Click, so the lines unlocked here are the ones it locked.
        If myImg.Height > 22 Then
            Line06.Enabled = True
            addImage6.Enabled = True
            removeImage6.Enabled = False
            If myImg.Height > 44 Then
                Line07.Enabled = True
                addImage7.Enabled = True
                removeImage7.Enabled = False
                If myImg.Height > 66 Then
                    Line08.Enabled = True
                    addImage8.Enabled = True
                    removeImage8.Enabled = False
                    If myImg.Height > 88 Then
                        Line09.Enabled = True
                        addImage9.Enabled = True
                        removeImage9.Enabled = False
                        If myImg.Height > 110 Then
                            Line10.Enabled = True
                            addImage10.Enabled = True
                            removeImage10.Enabled = False
                            If myImg.Height > 132 Then
                                Line11.Enabled = True
                                addImage11.Enabled = True
                                removeImage11.Enabled = False
                                If myImg.Height > 154 Then
                                    Line12.Enabled = True
                                    addImage12.Enabled = True
                                    removeImage12.Enabled = False
                                    If myImg.Height > 176 Then
                                        Line13.Enabled = True
                                        addImage13.Enabled = True
                                        removeImage13.Enabled = False
                                        If myImg.Height > 198 Then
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
        myImg.Dispose()
        bookSave.Enabled = True

        ' The delete runs last, after every control has been reset, so the line is already
        ' unlocked and blank if the delete fails.
        FileIO.FileSystem.DeleteFile(destFile, Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.DeletePermanently)
    End Sub

    Private Sub addImage6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles addImage6.Click
        openImage.InitialDirectory = Application.StartupPath & "\PreFab\"
        picNum = picNum + 1

        Dim myResult As DialogResult
        myResult = openImage.ShowDialog()
        Dim imageLoc As String
        Dim tmpExtn As String
        If myResult = Windows.Forms.DialogResult.OK Then
            tmpExtn = IO.Path.GetExtension(openImage.FileName)
            If tmpExtn.ToLower = ".png" Then
                Show_Image.myPic.ImageLocation = openImage.FileName
                myResult = Show_Image.ShowDialog()
                If myResult = Windows.Forms.DialogResult.OK Then
                    Show_Image.myPic.ImageLocation = ""
                    ' This text is the copy's file name and is what removeImage6_Click uses to
                    ' find and delete it.
                    Line06.Text = "bi_" & IO.Path.GetFileNameWithoutExtension(openImage.FileName) & "_" & picNum
                    imageLoc = openImage.FileName
                    ' The Bitmap is opened only after the preview is confirmed, so the file is
                    ' read twice: once by the preview box and once here for its size.
                    Dim myImg As New Bitmap(imageLoc)
                    If Book_Create.typeBook.Checked Then
                        maxWidth = 200
                    ElseIf Book_Create.typeScroll.Checked Then
                        maxWidth = 400
                    ElseIf Book_Create.typePaper.Checked Then
                        maxWidth = 500
                    End If

                    ' Width is compared with the limit picked just above; height is checked only
                    ' when the width fits.
                    If myImg.Width > maxWidth Then
                        Line06.Text = ""
                        MsgBox("The Image you have selected is too Wide to be displayed - " & myImg.Width & " px")
                    ElseIf myImg.Height > Free_Height(6) Then
                        ' The line is blanked on either size failure, so no name is left pointing
                        ' to a file that was never copied.
                        Line06.Text = ""
                        MsgBox("The Image you have selected is too large to be displayed - " & myImg.Height & " px")
                    Else
                        ' The path repeats the name expression used for Line06.Text instead of
                        ' reading the text back. Both must change together, or removeImage6_Click
                        ' will look for the wrong file.
                        Dim destFile As String = Book_Create.bookFolder.Text & "\" & Book_Create.bookName.Text & "\Graphics\Pictures\Books\" & Book_Create.bookName.Text _
                            & "\bi_" & IO.Path.GetFileNameWithoutExtension(openImage.FileName) & "_" & picNum & ".png"
                        ' Overwriting matters when a file with the same bi_ name and number is
                        ' already in the folder from an earlier run.
                        System.IO.File.Copy(imageLoc, destFile, True)
                        removeImage6.Enabled = True
                        Line06.Enabled = False
                        addImage6.Enabled = False
                        If myImg.Height > 22 Then
                            Line07.Enabled = False
                            addImage7.Enabled = False
                            If myImg.Height > 44 Then
                                Line08.Enabled = False
                                addImage8.Enabled = False
                                If myImg.Height > 66 Then
                                    Line09.Enabled = False
                                    addImage9.Enabled = False
                                    If myImg.Height > 88 Then
                                        Line10.Enabled = False
                                        addImage10.Enabled = False
                                        If myImg.Height > 110 Then
                                            Line11.Enabled = False
                                            addImage11.Enabled = False
                                            If myImg.Height > 132 Then
                                                Line12.Enabled = False
                                                addImage12.Enabled = False
                                                If myImg.Height > 154 Then
                                                    Line13.Enabled = False
                                                    addImage13.Enabled = False
                                                    If myImg.Height > 176 Then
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
                    ' Also reached after a size rejection, so the source file is released whether
                    ' the picture was accepted or refused.
                    myImg.Dispose()
                End If
            Else
                MsgBox("You have chosen a file other than a PNG, you must use PNG files to ensure compatibility.", , "")
                Line06.Text = ""
            End If
        End If
    End Sub

    Private Sub removeImage6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles removeImage6.Click
        Dim destFile As String = Book_Create.bookFolder.Text & "/" & Book_Create.bookName.Text & "/Graphics/Pictures/Books/" & Book_Create.bookName.Text _
                    & "/" & Line06.Text & ".png"
        Dim myImg As New Bitmap(destFile)
        addImage6.Enabled = True
        removeImage6.Enabled = False
        Line06.Enabled = True
        Line06.Text = ""
        ' Same thresholds as addImage6_Click, so the lines unlocked here are the ones it locked.
        If myImg.Height > 22 Then
            Line07.Enabled = True
            addImage7.Enabled = True
            removeImage7.Enabled = False
            If myImg.Height > 44 Then
                Line08.Enabled = True
                addImage8.Enabled = True
                removeImage8.Enabled = False
                If myImg.Height > 66 Then
                    Line09.Enabled = True
                    addImage9.Enabled = True
                    removeImage9.Enabled = False
                    If myImg.Height > 88 Then
                        Line10.Enabled = True
                        addImage10.Enabled = True
                        removeImage10.Enabled = False
                        If myImg.Height > 110 Then
                            Line11.Enabled = True
                            addImage11.Enabled = True
                            removeImage11.Enabled = False
                            If myImg.Height > 132 Then
                                Line12.Enabled = True
                                addImage12.Enabled = True
                                removeImage12.Enabled = False
                                If myImg.Height > 154 Then
                                    Line13.Enabled = True
                                    addImage13.Enabled = True
                                    removeImage13.Enabled = False
                                    If myImg.Height > 176 Then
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
        myImg.Dispose()
        bookSave.Enabled = True

        ' Once the copy is deleted, placing the picture again means choosing it from its source,
        ' which gives it a new picNum suffix.
        FileIO.FileSystem.DeleteFile(destFile, Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.DeletePermanently)
    End Sub

    Private Sub addImage7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles addImage7.Click
        openImage.InitialDirectory = Application.StartupPath & "\PreFab\"
        picNum = picNum + 1

        Dim myResult As DialogResult
        myResult = openImage.ShowDialog()
        Dim imageLoc As String
        Dim tmpExtn As String
        If myResult = Windows.Forms.DialogResult.OK Then
            tmpExtn = IO.Path.GetExtension(openImage.FileName)
            ' A rejected extension skips the preview entirely and goes to the message at the end
            ' of this handler.
            If tmpExtn.ToLower = ".png" Then
                Show_Image.myPic.ImageLocation = openImage.FileName
                myResult = Show_Image.ShowDialog()
                If myResult = Windows.Forms.DialogResult.OK Then
                    Show_Image.myPic.ImageLocation = ""
                    ' This text is the copy's file name and is what removeImage7_Click uses to
                    ' find and delete it.
                    Line07.Text = "bi_" & IO.Path.GetFileNameWithoutExtension(openImage.FileName) & "_" & picNum
                    imageLoc = openImage.FileName
                    Dim myImg As New Bitmap(imageLoc)
                    ' maxWidth is set on every add, so each picture is measured against the book
                    ' type selected at that moment.
                    If Book_Create.typeBook.Checked Then
                        maxWidth = 200
                    ElseIf Book_Create.typeScroll.Checked Then
                        maxWidth = 400
                    ElseIf Book_Create.typePaper.Checked Then
                        maxWidth = 500
                    End If

                    If myImg.Width > maxWidth Then
                        Line07.Text = ""
                        MsgBox("The Image you have selected is too Wide to be displayed - " & myImg.Width & " px")
                    ElseIf myImg.Height > Free_Height(7) Then
                        ' Free_Height(7) gives the height limit for this line.
                        Line07.Text = ""
                        MsgBox("The Image you have selected is too large to be displayed - " & myImg.Height & " px")
                    Else
                        ' For example, with book folder C:\Books and book name Tale, tree.png at
                        ' picNum 5 is copied to
                        ' C:\Books\Tale\Graphics\Pictures\Books\Tale\bi_tree_5.png.
                        Dim destFile As String = Book_Create.bookFolder.Text & "\" & Book_Create.bookName.Text & "\Graphics\Pictures\Books\" & Book_Create.bookName.Text _
                            & "\bi_" & IO.Path.GetFileNameWithoutExtension(openImage.FileName) & "_" & picNum & ".png"
                        System.IO.File.Copy(imageLoc, destFile, True)
                        removeImage7.Enabled = True
                        Line07.Enabled = False
                        addImage7.Enabled = False
                        If myImg.Height > 22 Then
                            Line08.Enabled = False
                            addImage8.Enabled = False
                            If myImg.Height > 44 Then
                                Line09.Enabled = False
                                addImage9.Enabled = False
                                If myImg.Height > 66 Then
                                    Line10.Enabled = False
                                    addImage10.Enabled = False
                                    If myImg.Height > 88 Then
                                        Line11.Enabled = False
                                        addImage11.Enabled = False
                                        If myImg.Height > 110 Then
                                            Line12.Enabled = False
                                            addImage12.Enabled = False
                                            If myImg.Height > 132 Then
                                                Line13.Enabled = False
                                                addImage13.Enabled = False
                                                If myImg.Height > 154 Then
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
                    myImg.Dispose()
                End If
            Else
                MsgBox("You have chosen a file other than a PNG, you must use PNG files to ensure compatibility.", , "")
                Line07.Text = ""
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reverses addImage7_Click. As with the other remove handlers, Book_Create's folder and name
    ''' fields must still hold the values used when the picture was added.
    ''' </summary>
    Private Sub removeImage7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles removeImage7.Click
        Dim destFile As String = Book_Create.bookFolder.Text & "/" & Book_Create.bookName.Text & "/Graphics/Pictures/Books/" & Book_Create.bookName.Text _
                    & "/" & Line07.Text & ".png"
        Dim myImg As New Bitmap(destFile)
        addImage7.Enabled = True
        removeImage7.Enabled = False
        Line07.Enabled = True
        Line07.Text = ""
        ' Same thresholds as addImage7_Click, so the lines unlocked here are the ones it locked.
        If myImg.Height > 22 Then
            Line08.Enabled = True
            addImage8.Enabled = True
            removeImage8.Enabled = False
            If myImg.Height > 44 Then
                Line09.Enabled = True
                addImage9.Enabled = True
                removeImage9.Enabled = False
                If myImg.Height > 66 Then
                    Line10.Enabled = True
                    addImage10.Enabled = True
                    removeImage10.Enabled = False
                    If myImg.Height > 88 Then
                        Line11.Enabled = True
                        addImage11.Enabled = True
                        removeImage11.Enabled = False
                        If myImg.Height > 110 Then
                            Line12.Enabled = True
                            addImage12.Enabled = True
                            removeImage12.Enabled = False
                            If myImg.Height > 132 Then
                                Line13.Enabled = True
                                addImage13.Enabled = True
                                removeImage13.Enabled = False
                                If myImg.Height > 154 Then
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
        myImg.Dispose()
        bookSave.Enabled = True

        ' Deletion is permanent, so re-adding this picture requires its original source file.
        FileIO.FileSystem.DeleteFile(destFile, Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.DeletePermanently)
    End Sub
End Class
