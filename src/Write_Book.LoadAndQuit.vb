' Loads an existing book into the editor or prepares a new one, and handles quitting and help.
' Load_Book splits the file into bookMain's five header slots and bookArray pages of fourteen
' lines, and builds a preview text from both. It then overwrites the header from Book_Create's
' fields, counts picture files into picNum and leaves page display to Update_Buttons.
' quitApp_Click uses the same bookArray layout to find the first empty page and may save the
' current page. It then fills setupInst with script lines for the chosen book type, rewrites the
' .book file and saves again before exiting.
Partial Public Class Write_Book
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Entry point from Book_Create. When loadFile is True the book is read from
    ''' Book_Create.loadBook.FileName. The file holds five header lines followed by the body lines,
    ''' fourteen to a page. The parameters are untyped, so loadVal, maxLength and theType take
    ''' whatever the caller passes.
    ''' </summary>
    Public Sub Load_Book(ByVal loadFile, ByVal lineLength, ByVal bookType)
        ' loadVal, maxLength and theType are form fields, so they keep these values for the form's
        ' other methods after this call.
        loadVal = loadFile
        maxLength = lineLength
        theType = bookType
        If loadVal = True Then
            Dim pageBuild As New System.Text.StringBuilder
            Dim pageNum, lineNum As Integer
            Dim lineLoad, bookLine As String
            Dim loadRead As System.IO.StreamReader

            pageNum = 1
            lineNum = 0
            loadRead = System.IO.File.OpenText(Book_Create.loadBook.FileName)
            ' The five header lines go into bookMain row 0; they reach the preview below but are
            ' replaced from Book_Create's fields after Me.Show.
            bookMain(0, 0) = loadRead.ReadLine
            bookMain(0, 1) = loadRead.ReadLine
            bookMain(0, 2) = loadRead.ReadLine
            bookMain(0, 3) = loadRead.ReadLine
            bookMain(0, 4) = loadRead.ReadLine
            Do
                lineLoad = loadRead.ReadLine()
                lineLoad = Replace(lineLoad, cr, "")
                bookArray(pageNum, lineNum) = lineLoad
                lineNum = lineNum + 1
                If lineNum >= 14 Then
                    lineNum = 0
                    pageNum = pageNum + 1
                End If
            Loop Until lineLoad Is Nothing
            'Takes the array and puts it back into a string
            For Each bookLine In bookMain
                ' For Each walks the two-dimensional array row by row, and in VB an empty string
                ' also equals Nothing, so empty header slots become a single space and the preview
                ' keeps five header lines.
                If bookLine = Nothing Then
                    bookLine = " "
                End If
                ' Inserting at the current Length appends to the end.
                pageBuild.Insert(pageBuild.Length, bookLine & cr)
            Next
            For Each bookLine In bookArray
                ' Unset or empty body lines are left out, so the preview shows only lines with
                ' text and has no page breaks.
                If bookLine <> Nothing Then
                    pageBuild.Insert(pageBuild.Length, bookLine & cr)
                End If
            Next
            myPage = 1
            filePreview.Text = pageBuild.ToString()
            loadRead.Close()
            ' Loading starts on page 1, so only forward navigation is enabled.
            prevPage.Enabled = False
            nextPage.Enabled = True
        Else
            'In the case of enabling buttons for new books
            prevPage.Enabled = False
            nextPage.Enabled = False
        End If
        Me.Show()
        'This populates the initial values for booksetup
        bookMain(0, 0) = Book_Create.bookNote.Text ' line 0
        bookMain(0, 1) = Book_Create.bookTitle.Text ' line 1
        bookMain(0, 2) = Book_Create.bookAuthor.Text ' line 2
        bookMain(0, 3) = Book_Create.bookImage.Text ' line 3
        bookMain(0, 4) = theType ' line 4
        GroupBox1.Text = "Page #" & myPage 'Adds the # of the page to the label

        'This finds how many pictures exist in the given folder
        Dim outArray() As String
        ' Directory.GetFiles throws if this folder does not exist; picNum is the file count minus
        ' one, so an empty folder gives -1.
        outArray = IO.Directory.GetFiles(Book_Create.bookFolder.Text & "\" & Book_Create.bookName.Text & "\Graphics\Pictures\Books\" & Book_Create.bookName.Text & "\")
        picNum = outArray.Length - 1
        ' Shows page myPage as every page is shown: blank lines empty, picture lines locked.
        Update_Buttons()

    End Sub

    Private Sub quitApp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles quitApp.Click
        Dim confirmQuit As System.Windows.Forms.DialogResult
        Dim emptyPage, pgSearch As Integer
        Dim isEmpty As Boolean
        Dim bookName As String
        Dim bookRead As System.IO.StreamReader
        Dim bookWrite As System.IO.StreamWriter
        Dim lineBack As System.Text.StringBuilder
        Dim message As String
        lineBack = New System.Text.StringBuilder()
        pgSearch = 1
        warnQuit.TextBox1.Text = "Are you sure you are finished with this book?"
        confirmQuit = warnQuit.ShowDialog()
        If confirmQuit = Windows.Forms.DialogResult.OK Then
            Do
                ' A page counts as empty when all fourteen of its lines are Nothing or empty
                ' strings.
                isEmpty = bookArray(pgSearch, 0) = Nothing And bookArray(pgSearch, 1) = Nothing And bookArray(pgSearch, 2) = Nothing And bookArray(pgSearch, 3) = Nothing And bookArray(pgSearch, 4) = Nothing And bookArray(pgSearch, 5) = Nothing And bookArray(pgSearch, 6) = Nothing And bookArray(pgSearch, 7) = Nothing And bookArray(pgSearch, 8) = Nothing And bookArray(pgSearch, 9) = Nothing And bookArray(pgSearch, 10) = Nothing And bookArray(pgSearch, 11) = Nothing And bookArray(pgSearch, 12) = Nothing And bookArray(pgSearch, 13) = Nothing
                If isEmpty = True Then
                    emptyPage = pgSearch
                End If
                pgSearch = pgSearch + 1
            Loop While emptyPage <= 0
            ' The user is asked whether to add the page only when the page on screen is that first
            ' empty page and a line box holds text; OK adds the page and saves before the
            ' instructions are built.
            If myPage = emptyPage Then
                If Line01.Text <> "" Or Line02.Text <> "" Or Line03.Text <> "" Or Line04.Text <> "" Or Line05.Text <> "" Or Line06.Text <> "" Or Line07.Text <> "" Or Line08.Text <> "" Or Line09.Text <> "" Or Line10.Text <> "" Or Line11.Text <> "" Or Line12.Text <> "" Or Line13.Text <> "" Or Line14.Text <> "" Then
                    confirmQuit = addText.ShowDialog()
                    If confirmQuit = Windows.Forms.DialogResult.OK Then
                        'Auto-save, and continue on
                        addPage_Click(Me, e)
                        bookSave_Click(Me, e)
                    End If
                End If
            End If

            'We'll set up an instructions page
            If Book_Create.typeBook.Checked = True Then
                ' The three branches differ only in the type word passed after the book name; if
                ' no type is checked, instCode keeps its previous text.
                setupInst.instCode.Text = "$scene = Book_Event.new(""" & Book_Create.bookName.Text & """,""Book"")"
            ElseIf Book_Create.typePaper.Checked = True Then
                setupInst.instCode.Text = "$scene = Book_Event.new(""" & Book_Create.bookName.Text & """,""Paper"")"
            ElseIf Book_Create.typeScroll.Checked = True Then
                setupInst.instCode.Text = "$scene = Book_Event.new(""" & Book_Create.bookName.Text & """,""Scroll"")"
            End If
            setupInst.instDir.Text = Book_Create.bookFolder.Text & "\" & Book_Create.bookName.Text & "\"
            setupInst.instBook.Text = Book_Create.bookFolder.Text & "\" & Book_Create.bookName.Text & "\Data\Books\" & Book_Create.bookName.Text & ".book"
            If Book_Create.typeBook.Checked = True Then
                ' This is the same script line with a third argument of 150.
                setupInst.InstOpac.Text = "$scene = Book_Event.new(""" & Book_Create.bookName.Text & """,""Book"",150)"
            ElseIf Book_Create.typePaper.Checked = True Then
                setupInst.InstOpac.Text = "$scene = Book_Event.new(""" & Book_Create.bookName.Text & """,""Paper"",150)"
            ElseIf Book_Create.typeScroll.Checked = True Then
                setupInst.InstOpac.Text = "$scene = Book_Event.new(""" & Book_Create.bookName.Text & """,""Scroll"",150)"
            End If
            ' OpenText needs the .book file to exist already.
            bookName = Book_Create.bookFolder.Text & "\" & Book_Create.bookName.Text & "\Data\Books\" & Book_Create.bookName.Text & ".book"
            bookRead = System.IO.File.OpenText(bookName)
            message = bookRead.ReadToEnd()
            bookRead.Close()
            lineBack.Insert(lineBack.Length, message & cr)
            ' CreateText truncates the file, and WriteLine adds a line terminator after the text
            ' read plus cr, so the file grows by those characters.
            bookWrite = System.IO.File.CreateText(bookName)
            bookWrite.WriteLine(lineBack)
            bookWrite.Close()
            'One last save for those who didn't save and write it properly.
            Call bookSave_Click(Me, e)
            ' The instructions dialog is modal, so the application exits only after the user
            ' closes it.
            setupInst.ShowDialog()
            Application.Exit()
        End If

    End Sub

    Private Sub Tutorial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tutorial.Click
        ' Opens help.chm from the folder the executable was started from.
        Help.ShowHelp(Me, Application.StartupPath & "\help.chm")
    End Sub

End Class
