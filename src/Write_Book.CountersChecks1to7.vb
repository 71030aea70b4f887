Imports System.IO

Partial Public Class Write_Book
    Inherits System.Windows.Forms.Form

    '-------------------------------------------------------------------------------------
    'show the number of characters remaining in the current line
    '-------------------------------------------------------------------------------------
    Public Sub Set_Counters()
        '--------------------------------------------------------------------------------------------
        'line 1
        '--------------------------------------------------------------------------------------------
        If Line01.Text <> "" Then
            ' The add button is enabled for every empty line, including empty lines that a
            ' Check_LineNN call has locked under a picture. Running this after those calls turns
            ' their add buttons back on. The Line boxes themselves stay disabled.
            addImage1.Enabled = False
        Else
            ' An empty box has nothing in it yet, so a picture may be placed there. The branch
            ' above turns the button off for any text at all, a "bi_" picture name included, which
            ' matches what Check_Line01 set for a picture line.
            addImage1.Enabled = True
        End If
        ' The two tests below cover every length, so a line goes back to black as soon as it is
        ' trimmed to maxLength or fewer.
        If Line01.Text.Length > maxLength Then
            ' Example with maxLength 40: a 41-character line passes this test, so the box text and
            ' its counter label turn red together and read as one warning.
            Line01.ForeColor = Color.Red
            lineLength01.ForeColor = Color.Red
        End If
        ' With maxLength 40, a line of exactly 40 characters takes this branch and its counter
        ' reads "(0)", while an empty line reads "(40)".
        If Line01.Text.Length <= maxLength Then
            Line01.ForeColor = Color.Black
            lineLength01.ForeColor = Color.Black
        End If
        ' The subtraction happens before the concatenation because & binds more loosely than -.
        ' The count goes negative once the line is too long: with maxLength 40 and 43 characters
        ' this shows "(-3)".
        Me.lineLength01.Text = "(" & maxLength - Me.Line01.Text.Length & ")"
        '--------------------------------------------------------------------------------------------
        'line 2
        '--------------------------------------------------------------------------------------------
        If Me.Line02.Text <> "" Then
            ' Line02 goes through the same three steps as Line01: the add button by emptiness, the
            ' colour by length against maxLength, then the remaining-count label. Only the control
            ' names change from block to block.
            Me.addImage2.Enabled = False
        Else
            Me.addImage2.Enabled = True
        End If
        ' Only Text.Length is compared, so spaces count as characters too. A box that
        ' Update_Buttons emptied from a single stored space counts as zero here.
        If Me.Line02.Text.Length > maxLength Then
            Me.Line02.ForeColor = Color.Red
            Me.lineLength02.ForeColor = Color.Red
        End If
        If Me.Line02.Text.Length <= maxLength Then
            Me.Line02.ForeColor = Color.Black
            Me.lineLength02.ForeColor = Color.Black
        End If
        ' With maxLength 40 and an empty Line02, the label reads "(40)". The count uses the box's
        ' current text, so a "bi_" picture name is counted like any other text and can itself turn
        ' the line red.
        Me.lineLength02.Text = "(" & maxLength - Me.Line02.Text.Length & ")"
        '--------------------------------------------------------------------------------------------
        'line 3
        '--------------------------------------------------------------------------------------------
        If Me.Line03.Text <> "" Then
            ' For Line03 the add button goes off as soon as any text is present, even one
            ' character. A box that Check_Line03 emptied for a missing picture file gets its add
            ' button back here.
            Me.addImage3.Enabled = False
        Else
            Me.addImage3.Enabled = True
        End If
        If Me.Line03.Text.Length > maxLength Then
            Me.Line03.ForeColor = Color.Red
            Me.lineLength03.ForeColor = Color.Red
        End If
        If Me.Line03.Text.Length <= maxLength Then
            Me.Line03.ForeColor = Color.Black
            Me.lineLength03.ForeColor = Color.Black
        End If
        ' A 45-character Line03 with maxLength 40 yields 40 - 45 = -5, shown as "(-5)", with both
        ' controls already red from the test above.
        Me.lineLength03.Text = "(" & maxLength - Me.Line03.Text.Length & ")"
        '--------------------------------------------------------------------------------------------
        'line 4
        '--------------------------------------------------------------------------------------------
        If Me.Line04.Text <> "" Then
            ' Line04 block: the same add-button, colour and count steps on Line04, addImage4 and
            ' lineLength04.
            Me.addImage4.Enabled = False
        Else
            Me.addImage4.Enabled = True
        End If
        If Me.Line04.Text.Length > maxLength Then
            Me.Line04.ForeColor = Color.Red
            Me.lineLength04.ForeColor = Color.Red
        End If
        If Me.Line04.Text.Length <= maxLength Then
            Me.Line04.ForeColor = Color.Black
            Me.lineLength04.ForeColor = Color.Black
        End If
        ' The label is rewritten on every call, so it always matches the text the box holds at the
        ' moment Set_Counters runs.
        Me.lineLength04.Text = "(" & maxLength - Me.Line04.Text.Length & ")"
        '--------------------------------------------------------------------------------------------
        'line 5
        '--------------------------------------------------------------------------------------------
        If Me.Line05.Text <> "" Then
            ' Whether the box is enabled plays no part in this method, so a line locked under a
            ' picture still gets its colour and its count.
            Me.addImage5.Enabled = False
        Else
            Me.addImage5.Enabled = True
        End If
        If Me.Line05.Text.Length > maxLength Then
            Me.Line05.ForeColor = Color.Red
            Me.lineLength05.ForeColor = Color.Red
        End If
        If Me.Line05.Text.Length <= maxLength Then
            Me.Line05.ForeColor = Color.Black
            Me.lineLength05.ForeColor = Color.Black
        End If
        ' An empty Line05 shows the full maxLength, and each character typed lowers the number by
        ' one.
        Me.lineLength05.Text = "(" & maxLength - Me.Line05.Text.Length & ")"
        '--------------------------------------------------------------------------------------------
        'line 6
        '--------------------------------------------------------------------------------------------
        If Me.Line06.Text <> "" Then
            ' The Me. prefix used from Line02 onward reaches the same form controls as the bare
            ' names used for Line01.
            Me.addImage6.Enabled = False
        Else
            Me.addImage6.Enabled = True
        End If
        If Me.Line06.Text.Length > maxLength Then
            Me.Line06.ForeColor = Color.Red
            Me.lineLength06.ForeColor = Color.Red
        End If
        If Me.Line06.Text.Length <= maxLength Then
            Me.Line06.ForeColor = Color.Black
            Me.lineLength06.ForeColor = Color.Black
        End If
        ' The counter for Line06 reads the same property the colour tests read, so the sign of the
        ' number and the colour agree: negative numbers come with red, zero and positive ones with
        ' black.
        Me.lineLength06.Text = "(" & maxLength - Me.Line06.Text.Length & ")"
        '--------------------------------------------------------------------------------------------
        'line 7
        '--------------------------------------------------------------------------------------------
        If Me.Line07.Text <> "" Then
            ' Line07 block, the same steps again on Line07, addImage7 and lineLength07.
            Me.addImage7.Enabled = False
        Else
            Me.addImage7.Enabled = True
        End If
        If Me.Line07.Text.Length > maxLength Then
            Me.Line07.ForeColor = Color.Red
            Me.lineLength07.ForeColor = Color.Red
        End If
        If Me.Line07.Text.Length <= maxLength Then
            Me.Line07.ForeColor = Color.Black
            Me.lineLength07.ForeColor = Color.Black
        End If
        Me.lineLength07.Text = "(" & maxLength - Me.Line07.Text.Length & ")"
        '--------------------------------------------------------------------------------------------
        'line 8
        '--------------------------------------------------------------------------------------------
        If Me.Line08.Text <> "" Then
            ' From Line08 down, these are the lines that Check_Line08 to Check_Line14 lock. The
            ' steps here are unchanged.
            Me.addImage8.Enabled = False
        Else
            Me.addImage8.Enabled = True
        End If
        If Me.Line08.Text.Length > maxLength Then
            Me.Line08.ForeColor = Color.Red
            Me.lineLength08.ForeColor = Color.Red
        End If
        If Me.Line08.Text.Length <= maxLength Then
            Me.Line08.ForeColor = Color.Black
            Me.lineLength08.ForeColor = Color.Black
        End If
        ' Example with maxLength 40: a 12-character Line08 shows "(28)" in black.
        Me.lineLength08.Text = "(" & maxLength - Me.Line08.Text.Length & ")"
        '--------------------------------------------------------------------------------------------
        'line 9
        '--------------------------------------------------------------------------------------------
        If Me.Line09.Text <> "" Then
            ' Line09 block, with the same rules for add button, colour and count.
            Me.addImage9.Enabled = False
        Else
            Me.addImage9.Enabled = True
        End If
        If Me.Line09.Text.Length > maxLength Then
            Me.Line09.ForeColor = Color.Red
            Me.lineLength09.ForeColor = Color.Red
        End If
        If Me.Line09.Text.Length <= maxLength Then
            Me.Line09.ForeColor = Color.Black
            Me.lineLength09.ForeColor = Color.Black
        End If
        Me.lineLength09.Text = "(" & maxLength - Me.Line09.Text.Length & ")"
        '--------------------------------------------------------------------------------------------
        'line 10
        '--------------------------------------------------------------------------------------------
        If Me.Line10.Text <> "" Then
            ' Line10 block. The add button here is decided by text alone, as on every other line.
            Me.addImage10.Enabled = False
        Else
            Me.addImage10.Enabled = True
        End If
        If Me.Line10.Text.Length > maxLength Then
            Me.Line10.ForeColor = Color.Red
            Me.lineLength10.ForeColor = Color.Red
        End If
        If Me.Line10.Text.Length <= maxLength Then
            Me.Line10.ForeColor = Color.Black
            Me.lineLength10.ForeColor = Color.Black
        End If
        ' A Line10 text of maxLength + 1 characters shows "(-1)", the first negative count.
        Me.lineLength10.Text = "(" & maxLength - Me.Line10.Text.Length & ")"
        '--------------------------------------------------------------------------------------------
        'line 11
        '--------------------------------------------------------------------------------------------
        If Me.Line11.Text <> "" Then
            ' Line11 block, the same steps on Line11, addImage11 and lineLength11.
            Me.addImage11.Enabled = False
        Else
            Me.addImage11.Enabled = True
        End If
        If Me.Line11.Text.Length > maxLength Then
            Me.Line11.ForeColor = Color.Red
            Me.lineLength11.ForeColor = Color.Red
        End If
        If Me.Line11.Text.Length <= maxLength Then
            Me.Line11.ForeColor = Color.Black
            Me.lineLength11.ForeColor = Color.Black
        End If
        Me.lineLength11.Text = "(" & maxLength - Me.Line11.Text.Length & ")"
        '--------------------------------------------------------------------------------------------
        'line 12
        '--------------------------------------------------------------------------------------------
        If Me.Line12.Text <> "" Then
            ' Line12 block, the same steps on Line12, addImage12 and lineLength12.
            Me.addImage12.Enabled = False
        Else
            Me.addImage12.Enabled = True
        End If
        If Me.Line12.Text.Length > maxLength Then
            Me.Line12.ForeColor = Color.Red
            Me.lineLength12.ForeColor = Color.Red
        End If
        If Me.Line12.Text.Length <= maxLength Then
            Me.Line12.ForeColor = Color.Black
            Me.lineLength12.ForeColor = Color.Black
        End If
        Me.lineLength12.Text = "(" & maxLength - Me.Line12.Text.Length & ")"
        '--------------------------------------------------------------------------------------------
        'line 13
        '--------------------------------------------------------------------------------------------
        If Me.Line13.Text <> "" Then
            ' Line13 block, the same steps on Line13, addImage13 and lineLength13.
            Me.addImage13.Enabled = False
        Else
            Me.addImage13.Enabled = True
        End If
        If Me.Line13.Text.Length > maxLength Then
            Me.Line13.ForeColor = Color.Red
            Me.lineLength13.ForeColor = Color.Red
        End If
        If Me.Line13.Text.Length <= maxLength Then
            Me.Line13.ForeColor = Color.Black
            Me.lineLength13.ForeColor = Color.Black
        End If
        Me.lineLength13.Text = "(" & maxLength - Me.Line13.Text.Length & ")"
        '--------------------------------------------------------------------------------------------
        'line 14
        '--------------------------------------------------------------------------------------------
        If Me.Line14.Text <> "" Then
            ' Line14 block, the last of the fourteen.
            Me.addImage14.Enabled = False
        Else
            Me.addImage14.Enabled = True
        End If
        If Me.Line14.Text.Length > maxLength Then
            Me.Line14.ForeColor = Color.Red
            Me.lineLength14.ForeColor = Color.Red
        End If
        If Me.Line14.Text.Length <= maxLength Then
            Me.Line14.ForeColor = Color.Black
            Me.lineLength14.ForeColor = Color.Black
        End If
        ' The Line14 count is the final step. Nothing in this method touches the remove buttons or
        ' the Enabled state of the boxes, so the locks the checks set stay in place.
        Me.lineLength14.Text = "(" & maxLength - Me.Line14.Text.Length & ")"
    End Sub

    '-------------------------------------------------------------------------------------
    'clear all lines and save a book
    '-------------------------------------------------------------------------------------
    Private Sub newBook_Click(ByVal sender As Object, ByVal e As EventArgs) Handles newBook.Click
        ' The prompt takes the book name before the fields below are cleared.
        warnQuit.TextBox1.Text = "Save " & Book_Create.bookName.Text & " before starting a New book?"
        ' ShowDialog blocks until warnQuit closes and then returns how it was closed. Because the
        ' prompt text was set just above, the dialog shows the current book's name.
        Dim warning As DialogResult = warnQuit.ShowDialog()
        ' Cancel leaves the current book, its fields and this form exactly as they are.
        If warning = DialogResult.Cancel Then
        Else
            ' Only OK saves. Any other result still goes on to clear the book, without saving.
            If warning = DialogResult.OK Then
                ' The save runs while the Book_Create fields still hold the current book. They are
                ' cleared only after it returns.
                bookSave_Click(Me, e)
            End If
            ' The form is hidden, not closed, so its pages, lines and page number are cleared
            ' here along with the Book_Create fields.
            Array.Clear(bookArray, 0, bookArray.Length)
            ' Page numbering restarts at row 1 of bookArray, the row Update_Buttons reads next.
            ' Array.Clear has already reset every cell, on every page, to its type's default
            ' value.
            myPage = 1
            ' Update_Buttons reloads the fourteen boxes from the cleared row, resets every add,
            ' remove and line state, runs the picture checks and recounts. Cleared cells hold no
            ' "bi_" text, so no picture path is built even though the Book_Create fields still
            ' hold the old names at this point.
            Update_Buttons()
            ' Clearing the folder and name breaks the link to the old book's picture folder. Any
            ' later picture check builds its path from whatever these fields hold at that time.
            Book_Create.bookFolder.Text = ""
            Book_Create.bookName.Text = ""
            Book_Create.bookNote.Text = ""
            ' The title, note and author are emptied so the next book starts with blank details.
            Book_Create.bookTitle.Text = ""
            Book_Create.bookAuthor.Text = ""
            Book_Create.bookImage.Text = ""
            ' With bookImage emptied, choosing an image by browsing is turned back on and removing
            ' one is turned off, which is the state for a book with no image chosen.
            Book_Create.imageBrowse.Enabled = True
            Book_Create.removeImage.Enabled = False
            ' Book_Create is shown before this form hides, so one window stays visible throughout.
            Book_Create.Show()
            ' Hiding keeps this form's instance and its fields. That is why bookArray and myPage
            ' had to be reset above instead of being left for a fresh form.
            Me.Hide()
        End If
    End Sub

    '-----------------------------------------------------------------------------------------------
    'Lock the lines covered by a picture line
    '-----------------------------------------------------------------------------------------------
    Sub Check_Line01()
        ' A line whose text starts with "bi_" names a picture. If the picture file exists, this
        ' line is locked, and so is each following line down to Line14 that the picture's height
        ' reaches. If the file is missing, the line is emptied. These methods only ever disable
        ' controls, so lines locked by an earlier, taller picture stay locked.
        Dim sb As New System.Text.StringBuilder
        ' This is assigned only when the line names a picture. The path is built anew from
        ' Book_Create on every call, so a changed folder or name takes effect at the next check.
        Dim picFile As String
        ' The Bitmap is created only when the file exists and is disposed at the end of that same
        ' branch, so it never outlives the call.
        Dim imgPict As Bitmap
        ' Works on the text taken once, so the checks below all see the same value.
        Dim source As String = Line01.Text
        ' Texts shorter than three characters cannot carry the prefix, and Chars(2) would throw on
        ' them.
        If source.Length >= 3 Then
            ' The three inserts at the end leave the builder holding exactly the first three
            ' characters.
            sb.Insert(sb.Length, source.Chars(0))
            ' Each Insert at the builder's current length appends, so the three calls keep the
            ' characters in their original order.
            sb.Insert(sb.Length, source.Chars(1))
            sb.Insert(sb.Length, source.Chars(2))

            ' The whole line text, prefix included, is the picture's file name without ".png".
            If sb.ToString = "bi_" Then
                'attach bookFolder to bookName with /
                picFile = Book_Create.bookFolder.Text & "/" & Book_Create.bookName.Text & "/" & "Graphics/Pictures/Books/" & Book_Create.bookName.Text & "/" & Line01.Text & ".png"
                ' Example: bookFolder "Work", bookName "Tale", line "bi_cat" gives
                ' Work\Tale\Graphics\Pictures\Books\Tale\bi_cat.png. The book name appears twice
                ' in the path.
                If File.Exists(picFile) Then
                    ' New Bitmap raises an exception for a file that exists but is not a readable
                    ' image. Nothing in this method catches it, and the line stays as it was.
                    imgPict = New Bitmap(picFile)
                    ' The remove button is turned on only for the line that holds the picture
                    ' name. The lines locked beneath it get no remove button, so only this line
                    ' offers removal.
                    removeImage1.Enabled = True
                    addImage1.Enabled = False
                    Line01.Enabled = False
                    If imgPict.Height > 22 Then
                        Line02.Enabled = False
                        addImage2.Enabled = False
                        If imgPict.Height > 44 Then
                            Line03.Enabled = False
                            addImage3.Enabled = False
                            If imgPict.Height > 66 Then
                                Line04.Enabled = False
                                addImage4.Enabled = False
                                If imgPict.Height > 88 Then
                                    Line05.Enabled = False
                                    addImage5.Enabled = False
                                    If imgPict.Height > 110 Then
                                        Line06.Enabled = False
                                        addImage6.Enabled = False
                                        If imgPict.Height > 132 Then
                                            Line07.Enabled = False
                                            addImage7.Enabled = False
                                            ' A 160-pixel picture passes 154 but not 176, so it
                                            ' locks Line02 through Line08 and leaves Line09 open.
                                            If imgPict.Height > 154 Then
                                                Line08.Enabled = False
                                                addImage8.Enabled = False
                                                If imgPict.Height > 176 Then
                                                    Line09.Enabled = False
                                                    addImage9.Enabled = False
                                                    If imgPict.Height > 198 Then
                                                        Line10.Enabled = False
                                                        addImage10.Enabled = False
                                                        If imgPict.Height > 220 Then
                                                            Line11.Enabled = False
                                                            addImage11.Enabled = False
                                                            If imgPict.Height > 242 Then
                                                                Line12.Enabled = False
                                                                addImage12.Enabled = False
                                                                If imgPict.Height > 264 Then
                                                                    Line13.Enabled = False
                                                                    addImage13.Enabled = False
                                                                    ' Locking Line14 needs a height above 286, which is
                                                                    ' 22 times the thirteen lines below Line01. A
                                                                    ' 300-pixel picture gets this far.
                                                                    If imgPict.Height > 286 Then
                                                                        ' Line14 is the last line. Taller pictures lock
                                                                        ' nothing further.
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
                    ' A Bitmap made from a file keeps that file open until disposed. Releasing it
                    ' here lets the png be replaced or deleted.
                    imgPict.Dispose()
                Else
                    ' A "bi_" line whose picture file is missing is erased, not left as text.
                    Line01.Text = ""
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The same test as Check_Line01, run on Line02, with every threshold shifted by one line. The
    ''' deepest step, for Line14, is 264 px, which is 22 times the twelve lines below.
    ''' </summary>
    Sub Check_Line02()
        Dim sb As New System.Text.StringBuilder
        Dim picFile As String
        Dim imgPict As Bitmap
        Dim source As String = Line02.Text
        ' Guards Chars(2) on short texts.
        If source.Length >= 3 Then
            ' As in Check_Line01, the builder ends up holding just the first three characters of
            ' the text.
            sb.Insert(sb.Length, source.Chars(0))
            sb.Insert(sb.Length, source.Chars(1))
            sb.Insert(sb.Length, source.Chars(2))

            ' Any text that begins with these three characters counts as a picture name, because
            ' nothing after the prefix is checked.
            If sb.ToString = "bi_" Then
                'attach bookFolder to bookName with /
                picFile = Book_Create.bookFolder.Text & "/" & Book_Create.bookName.Text & "/" & "Graphics/Pictures/Books/" & Book_Create.bookName.Text & "/" & Line02.Text & ".png"
                ' Path built as in Check_Line01, with Line02's text as the file name.
                If File.Exists(picFile) Then
                    ' An existing file that is not a readable image throws here, as in
                    ' Check_Line01. The exception leaves this method before any control for Line02
                    ' changes.
                    imgPict = New Bitmap(picFile)
                    removeImage2.Enabled = True
                    Line02.Enabled = False
                    addImage2.Enabled = False
                    ' Example: a 60-pixel picture passes 22 and 44 but not 66, so Line03 and
                    ' Line04 are locked and Line05 stays open.
                    If imgPict.Height > 22 Then
                        Line03.Enabled = False
                        addImage3.Enabled = False
                        If imgPict.Height > 44 Then
                            Line04.Enabled = False
                            addImage4.Enabled = False
                            If imgPict.Height > 66 Then
                                Line05.Enabled = False
                                addImage5.Enabled = False
                                If imgPict.Height > 88 Then
                                    Line06.Enabled = False
                                    addImage6.Enabled = False
                                    If imgPict.Height > 110 Then
                                        Line07.Enabled = False
                                        addImage7.Enabled = False
                                        If imgPict.Height > 132 Then
                                            Line08.Enabled = False
                                            addImage8.Enabled = False
                                            If imgPict.Height > 154 Then
                                                Line09.Enabled = False
                                                addImage9.Enabled = False
                                                If imgPict.Height > 176 Then
                                                    Line10.Enabled = False
                                                    addImage10.Enabled = False
                                                    If imgPict.Height > 198 Then
                                                        Line11.Enabled = False
                                                        addImage11.Enabled = False
                                                        If imgPict.Height > 220 Then
                                                            Line12.Enabled = False
                                                            addImage12.Enabled = False
                                                            If imgPict.Height > 242 Then
                                                                Line13.Enabled = False
                                                                addImage13.Enabled = False
                                                                If imgPict.Height > 264 Then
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
                    ' Releases the png file handle.
                    imgPict.Dispose()
                Else
                    ' Missing picture file: the line is erased.
                    Line02.Text = ""
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The same check for Line03. A picture here reaches Line14 only when it is taller than 242 px,
    ''' which is eleven lines of 22.
    ''' </summary>
    Sub Check_Line03()
        Dim sb As New System.Text.StringBuilder
        Dim picFile As String
        Dim imgPict As Bitmap
        Dim source As String = Line03.Text
        ' Guards Chars(2) on short texts.
        If source.Length >= 3 Then
            sb.Insert(sb.Length, source.Chars(0))
            sb.Insert(sb.Length, source.Chars(1))
            sb.Insert(sb.Length, source.Chars(2))

            If sb.ToString = "bi_" Then
                'attach bookFolder to bookName with /
                picFile = Book_Create.bookFolder.Text & "/" & Book_Create.bookName.Text & "/" & "Graphics/Pictures/Books/" & Book_Create.bookName.Text & "/" & Line03.Text & ".png"
                ' Path built as in Check_Line01, with Line03's text as the file name.
                If File.Exists(picFile) Then
                    ' This runs even when Line03 was already disabled by a taller picture on
                    ' Line01 or Line02. The checks never read Enabled, so a "bi_" name here still
                    ' turns removeImage3 on.
                    imgPict = New Bitmap(picFile)
                    removeImage3.Enabled = True
                    Line03.Enabled = False
                    addImage3.Enabled = False
                    ' Example: a 250-pixel picture passes every step through 242 and locks Line04
                    ' to Line14.
                    If imgPict.Height > 22 Then
                        Line04.Enabled = False
                        addImage4.Enabled = False
                        If imgPict.Height > 44 Then
                            Line05.Enabled = False
                            addImage5.Enabled = False
                            If imgPict.Height > 66 Then
                                Line06.Enabled = False
                                addImage6.Enabled = False
                                If imgPict.Height > 88 Then
                                    Line07.Enabled = False
                                    addImage7.Enabled = False
                                    If imgPict.Height > 110 Then
                                        Line08.Enabled = False
                                        addImage8.Enabled = False
                                        If imgPict.Height > 132 Then
                                            Line09.Enabled = False
                                            addImage9.Enabled = False
                                            If imgPict.Height > 154 Then
                                                Line10.Enabled = False
                                                addImage10.Enabled = False
                                                If imgPict.Height > 176 Then
                                                    Line11.Enabled = False
                                                    addImage11.Enabled = False
                                                    If imgPict.Height > 198 Then
                                                        Line12.Enabled = False
                                                        addImage12.Enabled = False
                                                        If imgPict.Height > 220 Then
                                                            Line13.Enabled = False
                                                            addImage13.Enabled = False
                                                            If imgPict.Height > 242 Then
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
                    ' Releases the png file handle.
                    imgPict.Dispose()
                Else
                    ' Missing picture file: the line is erased.
                    Line03.Text = ""
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The same check for Line04. Locking Line14 needs a height above 220 px, which is ten lines of
    ''' 22.
    ''' </summary>
    Sub Check_Line04()
        Dim sb As New System.Text.StringBuilder
        Dim picFile As String
        Dim imgPict As Bitmap
        Dim source As String = Line04.Text
        ' Guards Chars(2) on short texts.
        If source.Length >= 3 Then
            sb.Insert(sb.Length, source.Chars(0))
            sb.Insert(sb.Length, source.Chars(1))
            sb.Insert(sb.Length, source.Chars(2))

            If sb.ToString = "bi_" Then
                'attach bookFolder to bookName with /
                picFile = Book_Create.bookFolder.Text & "/" & Book_Create.bookName.Text & "/" & "Graphics/Pictures/Books/" & Book_Create.bookName.Text & "/" & Line04.Text & ".png"
                ' Path built as in Check_Line01, with Line04's text as the file name.
                If File.Exists(picFile) Then
                    imgPict = New Bitmap(picFile)
                    removeImage4.Enabled = True
                    Line04.Enabled = False
                    addImage4.Enabled = False
                    ' Example: a height of exactly 22 fails this first test, so only Line04 itself
                    ' is locked. Every boundary is strict.
                    If imgPict.Height > 22 Then
                        Line05.Enabled = False
                        addImage5.Enabled = False
                        If imgPict.Height > 44 Then
                            Line06.Enabled = False
                            addImage6.Enabled = False
                            If imgPict.Height > 66 Then
                                Line07.Enabled = False
                                addImage7.Enabled = False
                                If imgPict.Height > 88 Then
                                    Line08.Enabled = False
                                    addImage8.Enabled = False
                                    If imgPict.Height > 110 Then
                                        Line09.Enabled = False
                                        addImage9.Enabled = False
                                        If imgPict.Height > 132 Then
                                            Line10.Enabled = False
                                            addImage10.Enabled = False
                                            If imgPict.Height > 154 Then
                                                Line11.Enabled = False
                                                addImage11.Enabled = False
                                                If imgPict.Height > 176 Then
                                                    Line12.Enabled = False
                                                    addImage12.Enabled = False
                                                    If imgPict.Height > 198 Then
                                                        Line13.Enabled = False
                                                        addImage13.Enabled = False
                                                        If imgPict.Height > 220 Then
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
                    ' Releases the png file handle.
                    imgPict.Dispose()
                Else
                    ' Missing picture file: the line is erased.
                    Line04.Text = ""
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The same check for Line05. Locking Line14 needs a height above 198 px, which is nine lines
    ''' of 22.
    ''' </summary>
    Sub Check_Line05()
        Dim sb As New System.Text.StringBuilder
        Dim picFile As String
        Dim imgPict As Bitmap
        Dim source As String = Line05.Text
        ' Guards Chars(2) on short texts.
        If source.Length >= 3 Then
            sb.Insert(sb.Length, source.Chars(0))
            sb.Insert(sb.Length, source.Chars(1))
            sb.Insert(sb.Length, source.Chars(2))

            If sb.ToString = "bi_" Then
                'attach bookFolder to bookName with /
                picFile = Book_Create.bookFolder.Text & "/" & Book_Create.bookName.Text & "/" & "Graphics/Pictures/Books/" & Book_Create.bookName.Text & "/" & Line05.Text & ".png"
                ' Path built as in Check_Line01, with Line05's text as the file name.
                If File.Exists(picFile) Then
                    imgPict = New Bitmap(picFile)
                    removeImage5.Enabled = True
                    Line05.Enabled = False
                    addImage5.Enabled = False
                    ' Example: 130 px passes 110 but not 132, so Line06 to Line10 are locked and
                    ' Line11 stays open.
                    If imgPict.Height > 22 Then
                        Line06.Enabled = False
                        addImage6.Enabled = False
                        If imgPict.Height > 44 Then
                            Line07.Enabled = False
                            addImage7.Enabled = False
                            If imgPict.Height > 66 Then
                                Line08.Enabled = False
                                addImage8.Enabled = False
                                If imgPict.Height > 88 Then
                                    Line09.Enabled = False
                                    addImage9.Enabled = False
                                    If imgPict.Height > 110 Then
                                        Line10.Enabled = False
                                        addImage10.Enabled = False
                                        If imgPict.Height > 132 Then
                                            Line11.Enabled = False
                                            addImage11.Enabled = False
                                            If imgPict.Height > 154 Then
                                                Line12.Enabled = False
                                                addImage12.Enabled = False
                                                If imgPict.Height > 176 Then
                                                    Line13.Enabled = False
                                                    addImage13.Enabled = False
                                                    If imgPict.Height > 198 Then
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
                    ' Releases the png file handle.
                    imgPict.Dispose()
                Else
                    ' Missing picture file: the line is erased.
                    Line05.Text = ""
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The same check for Line06. Locking Line14 needs a height above 176 px, which is eight lines
    ''' of 22.
    ''' </summary>
    Sub Check_Line06()
        Dim sb As New System.Text.StringBuilder
        Dim picFile As String
        Dim imgPict As Bitmap
        Dim source As String = Line06.Text
        ' Guards Chars(2) on short texts.
        If source.Length >= 3 Then
            sb.Insert(sb.Length, source.Chars(0))
            sb.Insert(sb.Length, source.Chars(1))
            sb.Insert(sb.Length, source.Chars(2))

            If sb.ToString = "bi_" Then
                'attach bookFolder to bookName with /
                picFile = Book_Create.bookFolder.Text & "/" & Book_Create.bookName.Text & "/" & "Graphics/Pictures/Books/" & Book_Create.bookName.Text & "/" & Line06.Text & ".png"
                ' Path built as in Check_Line01, with Line06's text as the file name.
                If File.Exists(picFile) Then
                    imgPict = New Bitmap(picFile)
                    removeImage6.Enabled = True
                    Line06.Enabled = False
                    addImage6.Enabled = False
                    ' Example: 180 px passes 176, locking all eight lines from Line07 to Line14.
                    If imgPict.Height > 22 Then
                        Line07.Enabled = False
                        addImage7.Enabled = False
                        If imgPict.Height > 44 Then
                            Line08.Enabled = False
                            addImage8.Enabled = False
                            If imgPict.Height > 66 Then
                                Line09.Enabled = False
                                addImage9.Enabled = False
                                If imgPict.Height > 88 Then
                                    Line10.Enabled = False
                                    addImage10.Enabled = False
                                    If imgPict.Height > 110 Then
                                        Line11.Enabled = False
                                        addImage11.Enabled = False
                                        If imgPict.Height > 132 Then
                                            Line12.Enabled = False
                                            addImage12.Enabled = False
                                            If imgPict.Height > 154 Then
                                                Line13.Enabled = False
                                                addImage13.Enabled = False
                                                If imgPict.Height > 176 Then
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
                    ' Releases the png file handle.
                    imgPict.Dispose()
                Else
                    ' Missing picture file: the line is erased.
                    Line06.Text = ""
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The same check for Line07, the last in this run. Check_Line08 to Check_Line14 repeat the
    ''' pattern with fewer lines below, and locking Line14 from here needs a height above 154 px,
    ''' which is seven lines of 22.
    ''' </summary>
    Sub Check_Line07()
        Dim sb As New System.Text.StringBuilder
        Dim picFile As String
        Dim imgPict As Bitmap
        Dim source As String = Line07.Text
        ' Guards Chars(2) on short texts.
        If source.Length >= 3 Then
            sb.Insert(sb.Length, source.Chars(0))
            sb.Insert(sb.Length, source.Chars(1))
            sb.Insert(sb.Length, source.Chars(2))

            If sb.ToString = "bi_" Then
                'attach bookFolder to bookName with /
                picFile = Book_Create.bookFolder.Text & "/" & Book_Create.bookName.Text & "/" & "Graphics/Pictures/Books/" & Book_Create.bookName.Text & "/" & Line07.Text & ".png"
                ' Path built as in Check_Line01, with Line07's text as the file name.
                If File.Exists(picFile) Then
                    ' The png stays open from here until Dispose below. Only Height is read from
                    ' it in between.
                    imgPict = New Bitmap(picFile)
                    removeImage7.Enabled = True
                    Line07.Enabled = False
                    addImage7.Enabled = False
                    ' Example: 45 px passes 22 and 44 but not 66, so Line08 and Line09 are locked
                    ' and Line10 stays open.
                    If imgPict.Height > 22 Then
                        Line08.Enabled = False
                        addImage8.Enabled = False
                        If imgPict.Height > 44 Then
                            Line09.Enabled = False
                            addImage9.Enabled = False
                            If imgPict.Height > 66 Then
                                Line10.Enabled = False
                                addImage10.Enabled = False
                                If imgPict.Height > 88 Then
                                    Line11.Enabled = False
                                    addImage11.Enabled = False
                                    If imgPict.Height > 110 Then
                                        Line12.Enabled = False
                                        addImage12.Enabled = False
                                        If imgPict.Height > 132 Then
                                            Line13.Enabled = False
                                            addImage13.Enabled = False
                                            If imgPict.Height > 154 Then
                                                Line14.Enabled = False
                                                addImage14.Enabled = False
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                    ' Releases the png file handle.
                    imgPict.Dispose()
                Else
                    ' Missing picture file: the line is erased.
                    Line07.Text = ""
                End If
            End If
        End If
    End Sub

End Class
