' Handles the page navigation and editing buttons of the book-writing form. Fourteen line text
' boxes edit one page at a time, bookArray holds every page as a row of fourteen line cells
' indexed by page number, and myPage is the page on screen. addPage_Click stores the fields into
' bookArray, rebuilds the text preview from bookMain followed by bookArray, and moves on; the
' other navigation handlers move myPage and set the previous and next buttons, several by scanning
' bookArray for the first unwritten page. Unset cells and empty strings both compare equal to
' Nothing in Visual Basic, so a page counts as written only if some cell holds text, which is why
' blank lines are stored as a single space. baseChange_Click rewrites the header cells of bookMain
' after the change dialog closes, then saves.
Imports System.Text

Partial Public Class Write_Book
    Inherits System.Windows.Forms.Form

    Private Sub addPage_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles addPage.Click
        Dim previewBuilder As StringBuilder = New StringBuilder
        Dim myText As String
        Dim myEntry As String
        Dim pgSearch As Integer
        Dim emptyPage As Integer
        Dim bookLine As IEnumerator
        Dim bookEntry As IEnumerator
        If Line01.Text = "" Then Line01.Text = " "
        If Line02.Text = "" Then Line02.Text = " "
        If Line03.Text = "" Then Line03.Text = " "
        If Line04.Text = "" Then Line04.Text = " "
        If Line05.Text = "" Then Line05.Text = " "
        If Line06.Text = "" Then Line06.Text = " "
        If Line07.Text = "" Then Line07.Text = " "
        If Line08.Text = "" Then Line08.Text = " "
        If Line09.Text = "" Then Line09.Text = " "
        If Line10.Text = "" Then Line10.Text = " "
        If Line11.Text = "" Then Line11.Text = " "
        If Line12.Text = "" Then Line12.Text = " "
        If Line13.Text = "" Then Line13.Text = " "
        If Line14.Text = "" Then Line14.Text = " "
        ' Row myPage of bookArray receives the fourteen fields in order, column 0 for Line01
        ' through column 13 for Line14, overwriting whatever that page held before.
        bookArray(myPage, 0) = Line01.Text
        bookArray(myPage, 1) = Line02.Text
        bookArray(myPage, 2) = Line03.Text
        bookArray(myPage, 3) = Line04.Text
        bookArray(myPage, 4) = Line05.Text
        bookArray(myPage, 5) = Line06.Text
        bookArray(myPage, 6) = Line07.Text
        bookArray(myPage, 7) = Line08.Text
        bookArray(myPage, 8) = Line09.Text
        bookArray(myPage, 9) = Line10.Text
        bookArray(myPage, 10) = Line11.Text
        bookArray(myPage, 11) = Line12.Text
        bookArray(myPage, 12) = Line13.Text
        bookArray(myPage, 13) = Line14.Text
        ' Update the preview window
        filePreview.Text = ""
        ' Enumerating a two-dimensional array walks it row by row with the last index fastest.
        ' Every bookMain cell becomes one line of the preview, and unset cells are turned into a
        ' space so each header line keeps its place.
        bookLine = bookMain.GetEnumerator()
        Do While bookLine.MoveNext
            myText = bookLine.Current
            If myText = Nothing Then myText = " "
            previewBuilder.Insert(previewBuilder.Length, myText & cr)
        Loop
        bookEntry = bookArray.GetEnumerator()
        Do While bookEntry.MoveNext
            myEntry = bookEntry.Current
            If myEntry <> Nothing Then previewBuilder.Insert(previewBuilder.Length, myEntry & cr)
        Loop
        filePreview.Text = previewBuilder.ToString()
        ' Update images in the GUI
        removeImage1.Enabled = False
        removeImage2.Enabled = False
        removeImage3.Enabled = False
        removeImage4.Enabled = False
        removeImage5.Enabled = False
        removeImage6.Enabled = False
        removeImage7.Enabled = False
        removeImage8.Enabled = False
        removeImage9.Enabled = False
        removeImage10.Enabled = False
        removeImage11.Enabled = False
        removeImage12.Enabled = False
        removeImage13.Enabled = False
        removeImage14.Enabled = False
        addImage1.Enabled = True
        addImage2.Enabled = True
        addImage3.Enabled = True
        addImage4.Enabled = True
        addImage5.Enabled = True
        addImage6.Enabled = True
        addImage7.Enabled = True
        addImage8.Enabled = True
        addImage9.Enabled = True
        addImage10.Enabled = True
        addImage11.Enabled = True
        addImage12.Enabled = True
        addImage13.Enabled = True
        addImage14.Enabled = True
        Line01.Enabled = True
        Line02.Enabled = True
        Line03.Enabled = True
        Line04.Enabled = True
        Line05.Enabled = True
        Line06.Enabled = True
        Line07.Enabled = True
        Line08.Enabled = True
        Line09.Enabled = True
        Line10.Enabled = True
        Line11.Enabled = True
        Line12.Enabled = True
        Line13.Enabled = True
        Line14.Enabled = True
        ' Blank out lines for the next page
        Line01.Text = ""
        Line02.Text = ""
        Line03.Text = ""
        Line04.Text = ""
        Line05.Text = ""
        Line06.Text = ""
        Line07.Text = ""
        Line08.Text = ""
        Line09.Text = ""
        Line10.Text = ""
        Line11.Text = ""
        Line12.Text = ""
        Line13.Text = ""
        Line14.Text = ""
        ' Add + 1 to the current page #
        If myPage = 99 Then
            MsgBox("Warning! You have reached page 99." & cr & "You cannot make any more pages in this book.")
        Else
            myPage = myPage + 1
        End If
        GroupBox1.Text = "Page #" & myPage
        ' Re-enable the previous page button once a page has been added
        If myPage > 1 Then
            prevPage.Enabled = True
        Else
            prevPage.Enabled = False
        End If
        ' Make sure as little text as possible is being written to the file
        If bookArray(myPage, 0) = Nothing And _
         bookArray(myPage, 1) = Nothing And _
         bookArray(myPage, 2) = Nothing And _
         bookArray(myPage, 3) = Nothing And _
         bookArray(myPage, 4) = Nothing And _
         bookArray(myPage, 5) = Nothing And _
         bookArray(myPage, 6) = Nothing And _
         bookArray(myPage, 7) = Nothing And _
         bookArray(myPage, 8) = Nothing And _
         bookArray(myPage, 9) = Nothing And _
         bookArray(myPage, 10) = Nothing And _
         bookArray(myPage, 11) = Nothing And _
         bookArray(myPage, 12) = Nothing And _
         bookArray(myPage, 13) = Nothing Then
            ' The next button is enabled only when the page now current already has stored text,
            ' such as when a page in the middle of the book was stored again.
            nextPage.Enabled = False
        Else
            nextPage.Enabled = True
        End If
        ' See if there are any pages after the current page
        Do
            ' Scanning from page 0, this stops at the first page index of 1 or more whose fourteen
            ' cells are all unwritten, so emptyPage is that index. For example, pages 1 to 3 stored
            ' gives 4. An empty page 0 does not end the loop, since emptyPage stays 0.
            If bookArray(pgSearch, 0) = Nothing And _
                bookArray(pgSearch, 1) = Nothing And _
                bookArray(pgSearch, 2) = Nothing And _
                bookArray(pgSearch, 3) = Nothing And _
                bookArray(pgSearch, 4) = Nothing And _
                bookArray(pgSearch, 5) = Nothing And _
                bookArray(pgSearch, 6) = Nothing And _
                bookArray(pgSearch, 7) = Nothing And _
                bookArray(pgSearch, 8) = Nothing And _
                bookArray(pgSearch, 9) = Nothing And _
                bookArray(pgSearch, 10) = Nothing And _
                bookArray(pgSearch, 11) = Nothing And _
                bookArray(pgSearch, 12) = Nothing And _
                bookArray(pgSearch, 13) = Nothing Then
                emptyPage = pgSearch
            End If
            pgSearch = pgSearch + 1
        Loop Until emptyPage > 0
        ' If a page does exist, then load up the info from the next page
        If myPage < emptyPage Then
            ' The new current page lies before the first unwritten page, so it already exists and
            ' its stored lines replace the blank fields. Example: pages 1 to 5 are stored and page
            ' 2 is stored again; myPage 3 is below emptyPage 6, so page 3 is loaded.
            Line01.Text = bookArray(myPage, 0)
            Line02.Text = bookArray(myPage, 1)
            Line03.Text = bookArray(myPage, 2)
            Line04.Text = bookArray(myPage, 3)
            Line05.Text = bookArray(myPage, 4)
            Line06.Text = bookArray(myPage, 5)
            Line07.Text = bookArray(myPage, 6)
            Line08.Text = bookArray(myPage, 7)
            Line09.Text = bookArray(myPage, 8)
            Line10.Text = bookArray(myPage, 9)
            Line11.Text = bookArray(myPage, 10)
            Line12.Text = bookArray(myPage, 11)
            Line13.Text = bookArray(myPage, 12)
            Line14.Text = bookArray(myPage, 13)
            ' The preview string is the one built above, so this assignment leaves the preview as
            ' it was.
            filePreview.Text = previewBuilder.ToString()
        End If
        ' Remove spaces
        If Line01.Text = " " Then Line01.Text = ""
        ' For a loaded page, the stored single spaces become empty fields again so blank lines can
        ' be edited as blank; fields that are already empty are unaffected.
        If Line02.Text = " " Then Line02.Text = ""
        If Line03.Text = " " Then Line03.Text = ""
        If Line04.Text = " " Then Line04.Text = ""
        If Line05.Text = " " Then Line05.Text = ""
        If Line06.Text = " " Then Line06.Text = ""
        If Line07.Text = " " Then Line07.Text = ""
        If Line08.Text = " " Then Line08.Text = ""
        If Line09.Text = " " Then Line09.Text = ""
        If Line10.Text = " " Then Line10.Text = ""
        If Line11.Text = " " Then Line11.Text = ""
        If Line12.Text = " " Then Line12.Text = ""
        If Line13.Text = " " Then Line13.Text = ""
        If Line14.Text = " " Then Line14.Text = ""
        ' Check for any remaining blank lines that are NOT the last line
        Check_Line01()
        Check_Line02()
        Check_Line03()
        Check_Line04()
        Check_Line05()
        Check_Line06()
        Check_Line07()
        Check_Line08()
        Check_Line09()
        Check_Line10()
        Check_Line11()
        Check_Line12()
        Check_Line13()
        Check_Line14()
        Set_Counters()
        ' Once any page has been stored there is something to write, so the save button is
        ' switched on.
        bookSave.Enabled = True
    End Sub
    ''' <summary>
    ''' Moves forward one page without storing the fields; at page 99 the number stays put and a
    ''' warning is shown. The next button is switched off when the new page has no stored text but
    ''' is not switched on here, so otherwise it keeps its earlier state.
    ''' </summary>
    Private Sub nextPage_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles nextPage.Click
        ' Add +1 to the current page #
        If myPage = 99 Then
            MsgBox("Warning! You have reached page 99." & cr & "You cannot make any more pages in this book.")
        Else
            myPage = myPage + 1
        End If
        GroupBox1.Text = "Page #" & myPage
        Update_Buttons()
        ' Every cell compares equal to Nothing when unset or empty, so this test is true only for
        ' a page with no stored text at all.
        If bookArray(myPage, 0) = Nothing And _
            bookArray(myPage, 1) = Nothing And _
            bookArray(myPage, 2) = Nothing And _
            bookArray(myPage, 3) = Nothing And _
            bookArray(myPage, 4) = Nothing And _
            bookArray(myPage, 5) = Nothing And _
            bookArray(myPage, 6) = Nothing And _
            bookArray(myPage, 7) = Nothing And _
            bookArray(myPage, 8) = Nothing And _
            bookArray(myPage, 9) = Nothing And _
            bookArray(myPage, 10) = Nothing And _
            bookArray(myPage, 11) = Nothing And _
            bookArray(myPage, 12) = Nothing And _
            bookArray(myPage, 13) = Nothing Then
            nextPage.Enabled = False
        End If
        ' Re-enable the previous page button
        If myPage > 1 Then
            prevPage.Enabled = True
        Else
            prevPage.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Moves back one page, first offering to store the page being written when the user is on the
    ''' first unwritten page and has typed something.
    ''' </summary>
    Private Sub prevPage_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles prevPage.Click
        ' Check to see if any pages exist after the current page
        Dim emptyPage As Integer
        Dim pgSearch As Integer
        Dim addResult As DialogResult
        ' Same scan as in addPage_Click: emptyPage ends as the first unwritten page index of 1 or
        ' more.
        Do
            If bookArray(pgSearch, 0) = Nothing And _
                bookArray(pgSearch, 1) = Nothing And _
                bookArray(pgSearch, 2) = Nothing And _
                bookArray(pgSearch, 3) = Nothing And _
                bookArray(pgSearch, 4) = Nothing And _
                bookArray(pgSearch, 5) = Nothing And _
                bookArray(pgSearch, 6) = Nothing And _
                bookArray(pgSearch, 7) = Nothing And _
                bookArray(pgSearch, 8) = Nothing And _
                bookArray(pgSearch, 9) = Nothing And _
                bookArray(pgSearch, 10) = Nothing And _
                bookArray(pgSearch, 11) = Nothing And _
                bookArray(pgSearch, 12) = Nothing And _
                bookArray(pgSearch, 13) = Nothing Then
                emptyPage = pgSearch
            End If
            pgSearch = pgSearch + 1
        Loop Until emptyPage > 0
        ' Ask the user if they want to save the current page and create a new blank page
        If myPage = emptyPage Then
            ' Any field with text counts. An all-empty new page is left behind without asking.
            If Line01.Text <> "" _
             Or Line02.Text <> "" _
             Or Line03.Text <> "" _
             Or Line04.Text <> "" _
             Or Line05.Text <> "" _
             Or Line06.Text <> "" _
             Or Line07.Text <> "" _
             Or Line08.Text <> "" _
             Or Line09.Text <> "" _
             Or Line10.Text <> "" _
             Or Line11.Text <> "" _
             Or Line12.Text <> "" _
             Or Line13.Text <> "" _
             Or Line14.Text <> "" Then
                addResult = addText.ShowDialog()
                If addResult = DialogResult.OK Then
                    ' On confirmation, addPage_Click stores the fields and advances myPage, and
                    ' the decrement undoes that advance so the step below lands on the page
                    ' before. Example: pages 1 to 3 are stored and page 4 has been typed on; OK
                    ' stores page 4, myPage goes to 5 and back to 4, and the step below shows page
                    ' 3.
                    addPage_Click(Me, eventArgs)
                    myPage = myPage - 1
                End If
            End If
        End If
        ' Subtract 1 from the current page #
        If myPage > 1 Then
            ' Page 1 is the lowest page reached here; on page 1 only the next button below is
            ' updated.
            myPage = myPage - 1
            ' Since myPage was above 1, it arrives at exactly 1 at the lowest, and at that point
            ' the previous button is switched off.
            If myPage <= 1 Then
                myPage = 1
                prevPage.Enabled = False
            End If
            GroupBox1.Text = "Page #" & myPage
            Update_Buttons()
        End If
        ' Re-enable the next page button
        If bookArray(myPage, 0) = Nothing And _
         bookArray(myPage, 1) = Nothing And _
         bookArray(myPage, 2) = Nothing And _
         bookArray(myPage, 3) = Nothing And _
         bookArray(myPage, 4) = Nothing And _
         bookArray(myPage, 5) = Nothing And _
         bookArray(myPage, 6) = Nothing And _
         bookArray(myPage, 7) = Nothing And _
         bookArray(myPage, 8) = Nothing And _
         bookArray(myPage, 9) = Nothing And _
         bookArray(myPage, 10) = Nothing And _
         bookArray(myPage, 11) = Nothing And _
         bookArray(myPage, 12) = Nothing And _
         bookArray(myPage, 13) = Nothing Then
            ' The test is on the page now shown: the next button stays on when that page holds
            ' stored text and goes off when it holds none.
            nextPage.Enabled = False
        Else
            nextPage.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Jumps straight to page 1 without storing the fields.
    ''' </summary>
    Private Sub firstPage_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles firstPage.Click
        myPage = 1
        prevPage.Enabled = False
        ' Only the first cell of page 2 is checked. Pages stored by addPage_Click always have text
        ' there, because blank lines are stored as a space.
        nextPage.Enabled = bookArray(myPage + 1, 0) <> Nothing
        GroupBox1.Text = "Page #" & myPage
        Update_Buttons()
    End Sub
    Private Sub lastPage_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lastPage.Click
        Dim pgSearch As Integer
        ' Starting at 1 means emptyPage is the first unwritten page from 1 on, and the page before it
        ' is the last stored one: pages 1 to 3 stored gives emptyPage 4 and myPage 3.
        pgSearch = 1
        Dim emptyPage As Integer
        Do
            If bookArray(pgSearch, 0) = Nothing And _
                bookArray(pgSearch, 1) = Nothing And _
                bookArray(pgSearch, 2) = Nothing And _
                bookArray(pgSearch, 3) = Nothing And _
                bookArray(pgSearch, 4) = Nothing And _
                bookArray(pgSearch, 5) = Nothing And _
                bookArray(pgSearch, 6) = Nothing And _
                bookArray(pgSearch, 7) = Nothing And _
                bookArray(pgSearch, 8) = Nothing And _
                bookArray(pgSearch, 9) = Nothing And _
                bookArray(pgSearch, 10) = Nothing And _
                bookArray(pgSearch, 11) = Nothing And _
                bookArray(pgSearch, 12) = Nothing And _
                bookArray(pgSearch, 13) = Nothing Then
                emptyPage = pgSearch
            End If
            pgSearch = pgSearch + 1
        Loop Until emptyPage > 0
        ' With no pages stored, the scan stops at 1, so myPage becomes 0 and the label reads Page
        ' #0.
        myPage = emptyPage - 1
        GroupBox1.Text = "Page #" & myPage
        Update_Buttons()
        If myPage > 1 Then
            prevPage.Enabled = True
        Else
            prevPage.Enabled = False
        End If
        ' The next button is switched on whatever page was found.
        nextPage.Enabled = True
    End Sub
    ''' <summary>
    ''' Fills the setup instructions dialog with text built from the Book_Create form's fields and
    ''' shows it modally.
    ''' </summary>
    Private Sub Instructions_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Instructions.Click
        ' ChrW(34) is a double quote. A book named Intro with the book type checked gives $scene =
        ' Book_Event.new("Intro","Book"). If no type is checked, instCode keeps its earlier text.
        If Book_Create.typeBook.Checked = True Then
            setupInst.instCode.Text = "$scene = Book_Event.new(" & ChrW(34) & Book_Create.bookName.Text & ChrW(34) & _
                                      "," & ChrW(34) & "Book" & ChrW(34) & ")"
        ElseIf Book_Create.typePaper.Checked = True Then
            setupInst.instCode.Text = "$scene = Book_Event.new(" & ChrW(34) & Book_Create.bookName.Text & ChrW(34) & _
                          "," & ChrW(34) & "Paper" & ChrW(34) & ")"
        ElseIf Book_Create.typeScroll.Checked = True Then
            setupInst.instCode.Text = "$scene = Book_Event.new(" & ChrW(34) & Book_Create.bookName.Text & ChrW(34) & _
                          "," & ChrW(34) & "Scroll" & ChrW(34) & ")"
        End If
        ' Both paths join the folder and book name with backslashes. For folder Games and name
        ' Intro, the book file path is Games\Intro\Data\Books\Intro.book.
        setupInst.instDir.Text = Book_Create.bookFolder.Text & "\" & Book_Create.bookName.Text & "\"
        setupInst.instBook.Text = Book_Create.bookFolder.Text & "\" & Book_Create.bookName.Text & "\Data\Books\" & Book_Create.bookName.Text & ".book"
        ' This line matches instCode but adds a third argument, 150, after the type. Again,
        ' nothing is written when no type is checked.
        If Book_Create.typeBook.Checked = True Then
            setupInst.InstOpac.Text = "$scene = Book_Event.new(" & ChrW(34) & Book_Create.bookName.Text & ChrW(34) & _
                                      "," & ChrW(34) & "Book" & ChrW(34) & "," & "150)"
        ElseIf Book_Create.typePaper.Checked = True Then
            setupInst.InstOpac.Text = "$scene = Book_Event.new(" & ChrW(34) & Book_Create.bookName.Text & ChrW(34) & _
                          "," & ChrW(34) & "Paper" & ChrW(34) & "," & "150)"
        ElseIf Book_Create.typeScroll.Checked = True Then
            setupInst.InstOpac.Text = "$scene = Book_Event.new(" & ChrW(34) & Book_Create.bookName.Text & ChrW(34) & _
                          "," & ChrW(34) & "Scroll" & ChrW(34) & "," & "150)"
        End If
        setupInst.ShowDialog()
    End Sub
    ''' <summary>
    ''' Lets the user edit the book's header fields in Change_Book. On OK it refreshes the first
    ''' four cells of row 0 in bookMain, rebuilds the preview and saves.
    ''' </summary>
    Private Sub baseChange_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles baseChange.Click
        Dim previewBuilder As StringBuilder = New StringBuilder
        Dim myText As String
        Dim myEntry As String
        Dim DialogChange As DialogResult
        Dim bookEntry As IEnumerator
        Dim bookLine As IEnumerator
        Change_Book.bookFolder.Text = Book_Create.bookFolder.Text
        Change_Book.bookName.Text = Book_Create.bookName.Text
        Change_Book.bookNote.Text = Book_Create.bookNote.Text
        Change_Book.bookTitle.Text = Book_Create.bookTitle.Text
        Change_Book.bookAuthor.Text = Book_Create.bookAuthor.Text
        ' A single space in bookImage means no image, which leaves the dialog's image box empty.
        ' Otherwise the full PNG path is built: folder Games, name Intro and image Cover give
        ' Games\Intro\Graphics\Pictures\Books\Intro\Cover.png.
        If Book_Create.bookImage.Text <> " " Then
            Change_Book.bookImage.Text = Book_Create.bookFolder.Text _
                             & "\" & Book_Create.bookName.Text _
                             & "\Graphics\Pictures\Books\" & Book_Create.bookName.Text _
                             & "\" & Book_Create.bookImage.Text & ".png"
        Else
            Change_Book.bookImage.Text = ""
        End If
        DialogChange = Change_Book.ShowDialog()
        If DialogChange = DialogResult.OK Then
            ' Update changes
            bookMain(0, 0) = Book_Create.bookNote.Text
            bookMain(0, 1) = Book_Create.bookTitle.Text
            bookMain(0, 2) = Book_Create.bookAuthor.Text
            bookMain(0, 3) = Book_Create.bookImage.Text
            ' Update the preview window
            bookLine = bookMain.GetEnumerator()
            Do While bookLine.MoveNext
                myText = bookLine.Current
                If myText = Nothing Then myText = " "
                previewBuilder.Insert(previewBuilder.Length, myText & cr)
            Loop
            bookEntry = bookArray.GetEnumerator()
            Do While bookEntry.MoveNext
                myEntry = bookEntry.Current
                If myEntry <> Nothing Then previewBuilder.Insert(previewBuilder.Length, myEntry & cr)
            Loop
            filePreview.Text = previewBuilder.ToString()
            ' bookSave_Click writes the book at once with the new header, with this form passed as
            ' the sender.
            bookSave_Click(Me, eventArgs)
        End If
    End Sub
End Class
