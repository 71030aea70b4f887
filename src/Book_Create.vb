' Collects a book's folder, name, note, title, author, optional PNG picture and type (Book, Scroll
' or Paper), then either creates a new book on disk or reopens an existing .book record. Creating
' builds a folder tree under the chosen folder, copies the picture with a bi_ prefix and writes a
' five-line text record; loading reads those five lines back in the same order. The type handlers
' keep shared state in step: theType, the picture size limits in maxWidth and maxHeight, and the
' title and author limits on this form and on Change_Book. Both paths then size the fourteen line
' boxes on Write_Book, call its Load_Book with the line length and type, and hide this form.
Imports System.IO
Imports System.Text

Public Class Book_Create

    ''' <summary>
    ''' Sound played by the KeyUp handlers when the title or author box is full.
    ''' </summary>
    Dim playEOL As String = Application.StartupPath & "\sound\eol.wav"

    ''' <summary>
    ''' Carriage return plus line feed; it ends each line of the .book record and splits help text.
    ''' </summary>
    Dim cr As String = Chr(13) & Chr(10)

    ''' <summary>
    ''' Passed to Write_Book.Load_Book: False after creating a new book, True after loading an
    ''' existing one.
    ''' </summary>
    Dim loadVal As Boolean

    ''' <summary>
    ''' Written as the last line of the record. Each type handler overwrites it, and loading
    ''' replaces it with the record's stored value.
    ''' </summary>
    Dim theType As String = "Book"


    ''' <summary>
    ''' Uses the save dialog only to pick a folder and a base name; nothing is written here. For
    ''' example, C:\Games\my book.book gives folder C:\Games and name my_book.
    ''' </summary>
    Private Sub fileBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fileBrowse.Click
        Dim nameFile, nameName, nameFolder As String

        Dim nameCheck As Integer


        Dim theCheck As Windows.Forms.DialogResult = saveBook.ShowDialog

        If theCheck = Windows.Forms.DialogResult.OK Then
            nameFile = saveBook.FileName
            nameFolder = Path.GetDirectoryName(nameFile)
            nameName = Path.GetFileNameWithoutExtension(nameFile)
            ' A space anywhere in the name is replaced with an underscore, and the user is told
            ' so. Either way, both read-only boxes turn silver, which clears any red left by a
            ' failed create.
            nameCheck = nameName.IndexOf(" ", 0)
            If nameCheck <> -1 Then
                MsgBox("You cannot have spaces in your file name, A '_' will replace your space.")
                nameName = nameName.Replace(" ", "_")
                bookFolder.Text = nameFolder
                bookName.Text = nameName
                bookFolder.BackColor = Color.Silver
                bookName.BackColor = Color.Silver
            Else
                bookFolder.Text = nameFolder
                bookName.Text = nameName
                bookFolder.BackColor = Color.Silver
                bookName.BackColor = Color.Silver
            End If
        End If
    End Sub

    ''' <summary>
    ''' Accepts only a PNG that fits the current type's limits and that the user confirms in a
    ''' preview dialog.
    ''' </summary>
    Private Sub imageBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imageBrowse.Click
        openBook.InitialDirectory = Application.StartupPath & "\PreFab\"
        Dim imgExt As String
        Dim imgLarge As Bitmap
        Dim theCheck As Windows.Forms.DialogResult = openBook.ShowDialog
        If theCheck = Windows.Forms.DialogResult.OK Then
            imgExt = Path.GetExtension(openBook.FileName)
            If imgExt.ToLower = ".png" Then
                imgLarge = New Bitmap(openBook.FileName)
                ' The limit boxes hold text that VB converts to numbers for the comparison. With
                ' Book limits of 300x350, a 320x200 image fails on width and the message reports
                ' both sizes.
                If imgLarge.Height <= maxHeight.Text And imgLarge.Width <= maxWidth.Text Then

                    ' On OK the lowercased path is stored, and browsing is locked until
                    ' removeImage is used. Cancel clears the image box. Any other result leaves
                    ' the box unchanged.
                    Show_Image.myPic.ImageLocation = openBook.FileName
                    theCheck = Show_Image.ShowDialog
                    If theCheck = Windows.Forms.DialogResult.OK Then
                        Show_Image.myPic.ImageLocation = ""
                        bookImage.Text = openBook.FileName.ToLower
                        imageBrowse.Enabled = False
                        removeImage.Enabled = True
                    ElseIf theCheck = Windows.Forms.DialogResult.Cancel Then
                        bookImage.Text = ""
                    End If

                Else : MsgBox("The file you have chosen is too large for the type of book you are making. Your Image is " & imgLarge.Width & "x" & imgLarge.Height & " and the Max is " & maxWidth.Text & "x" & maxHeight.Text)
                End If
                ' Releases the file that the Bitmap constructor keeps open while the image is in
                ' use.
                imgLarge.Dispose()

            Else : MsgBox("You have chosen a file other than a PNG, you must use PNG files to ensure compatibility.", , "")
                Exit Sub
            End If
        End If


    End Sub

    ''' <summary>
    ''' Writes a new book from the form's fields. The steps are: set the line limits, build the
    ''' folder tree, copy the picture, write the record and hand off to Write_Book.
    ''' </summary>
    Private Sub bookCreate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bookCreate.Click
        Dim bookFile As StringBuilder = New StringBuilder
        Dim bookWrite As StreamWriter
        Dim newFolder, bookTo, bookFrom, Filename As String
        Dim lLength, lMax As Integer
        Dim dResult As DialogResult


        'create level 1 directory
        If bookFolder.Text <> "" Then
            ' Reached only when a folder has been picked. In its default style the message box
            ' shows a single OK button.
            dResult = MsgBox("Are you ready to start writing your book?")
            If dResult = Windows.Forms.DialogResult.OK Then

                ' lMax becomes each Write_Book line box's MaxLength. lLength is shown beside each
                ' box in parentheses and passed to Load_Book. For example, Book gives a limit of
                ' 59 with a label of (34).
                If typeBook.Checked = True Then
                    lLength = 34
                    lMax = 59
                ElseIf typeScroll.Checked = True Then
                    lLength = 54
                    lMax = 95
                ElseIf typePaper.Checked = True Then
                    lLength = 52
                    lMax = 95
                End If

                Write_Book.Line01.MaxLength = lMax
                Write_Book.lineLength01.Text = "(" & lLength & ")"
                Write_Book.Line02.MaxLength = lMax
                Write_Book.lineLength02.Text = "(" & lLength & ")"
                Write_Book.Line03.MaxLength = lMax
                Write_Book.lineLength03.Text = "(" & lLength & ")"
                Write_Book.Line04.MaxLength = lMax
                Write_Book.lineLength04.Text = "(" & lLength & ")"
                Write_Book.Line05.MaxLength = lMax
                Write_Book.lineLength05.Text = "(" & lLength & ")"
                Write_Book.Line06.MaxLength = lMax
                Write_Book.lineLength06.Text = "(" & lLength & ")"
                Write_Book.Line07.MaxLength = lMax
                Write_Book.lineLength07.Text = "(" & lLength & ")"
                Write_Book.Line08.MaxLength = lMax
                Write_Book.lineLength08.Text = "(" & lLength & ")"
                Write_Book.Line09.MaxLength = lMax
                Write_Book.lineLength09.Text = "(" & lLength & ")"
                Write_Book.Line10.MaxLength = lMax
                Write_Book.lineLength10.Text = "(" & lLength & ")"
                Write_Book.Line11.MaxLength = lMax
                Write_Book.lineLength11.Text = "(" & lLength & ")"
                Write_Book.Line12.MaxLength = lMax
                Write_Book.lineLength12.Text = "(" & lLength & ")"
                Write_Book.Line13.MaxLength = lMax
                Write_Book.lineLength13.Text = "(" & lLength & ")"
                Write_Book.Line14.MaxLength = lMax
                Write_Book.lineLength14.Text = "(" & lLength & ")"


                'Level 1 Directory
                newFolder = bookFolder.Text & "\" & bookName.Text
                ' CreateDirectory also creates missing parents and does not fail if the folder
                ' already exists. For folder C:\Games and name Quest, this builds
                ' C:\Games\Quest\Data\Books and C:\Games\Quest\Graphics\Pictures\Books\Quest.
                My.Computer.FileSystem.CreateDirectory(newFolder)
                'Level 1b Data directory
                newFolder = newFolder & "\Data"
                My.Computer.FileSystem.CreateDirectory(newFolder)
                'Level 2 Data directory
                newFolder = newFolder & "\Books"
                My.Computer.FileSystem.CreateDirectory(newFolder)
                'Level 1 Graphics directory
                newFolder = bookFolder.Text & "\" & bookName.Text & "\Graphics"
                My.Computer.FileSystem.CreateDirectory(newFolder)
                'Level 1b Pictures directory
                newFolder = newFolder & "\Pictures"
                My.Computer.FileSystem.CreateDirectory(newFolder)
                'Level 2 Pictures directory
                newFolder = newFolder & "\Books"
                My.Computer.FileSystem.CreateDirectory(newFolder)
                'Level 3 Pictures folder
                newFolder = newFolder & "\" & bookName.Text
                My.Computer.FileSystem.CreateDirectory(newFolder)


                ' The record holds note, title, author, picture name and type, one per line in
                ' that order. bookLoad_Click reads them back in the same order, so the two must
                ' stay in step.
                bookFile.Insert(bookFile.Length, bookNote.Text & cr)
                bookFile.Insert(bookFile.Length, bookTitle.Text & cr)
                bookFile.Insert(bookFile.Length, bookAuthor.Text & cr)
                If bookImage.Text = "" Then
                    ' With no picture, a single space fills the picture line so the type stays on
                    ' line five. The image box is set to the same value.
                    bookFile.Insert(bookFile.Length, " " & cr)
                    bookImage.Text = " "
                Else
                    bookFrom = bookImage.Text
                    ' The copy keeps its extension but gains a bi_ prefix and overwrites any older
                    ' copy, while the record stores the name without extension. For example,
                    ' hero.png is copied as bi_hero.png and recorded as bi_hero.
                    bookTo = bookFolder.Text & "\" & bookName.Text & "\Graphics\Pictures\Books\" & bookName.Text & "\bi_" & Path.GetFileName(bookImage.Text)
                    System.IO.File.Copy(bookFrom, bookTo, True)
                    bookFile.Insert(bookFile.Length, "bi_" & Path.GetFileNameWithoutExtension(bookImage.Text) & cr)
                    bookImage.Text = "bi_" & Path.GetFileNameWithoutExtension(bookImage.Text)
                End If
                bookFile.Insert(bookFile.Length, theType & cr)
                ' Gives for example C:\Games\Quest\Data\Books\Quest.book. An existing record at
                ' that path is deleted before a new one is created.
                Filename = bookFolder.Text & "\" & bookName.Text & "\Data\Books\" & Path.GetFileName(bookName.Text) & ".book"
                If File.Exists(Filename) = False Then bookWrite = File.CreateText(Filename) Else File.Delete(Filename) : bookWrite = File.CreateText(Filename)

                Write_Book.filePreview.Text = bookFile.ToString
                ' WriteLine on the StringBuilder writes its text plus one more line break, so the
                ' file ends with an empty line after the type.
                bookWrite.WriteLine(bookFile)
                bookWrite.Close()
                loadVal = False
                ' Write_Book receives the type's line length and the type name. This form is
                ' hidden only after the call returns.
                Write_Book.Load_Book(loadVal, lLength, theType)
                Me.Hide()
            End If
        Else : bookFolder.BackColor = Color.Red
            ' Marks the empty folder and name boxes as the reason nothing was created.
            bookName.BackColor = Color.Red
        End If


    End Sub

    ''' <summary>
    ''' Exits the whole application only if the warnQuit dialog returns OK.
    ''' </summary>
    Private Sub quitApp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles quitApp.Click
        Dim quitResult As Windows.Forms.DialogResult
        warnQuit.TextBox1.Text = "Are you sure you want to quit?"
        quitResult = warnQuit.ShowDialog
        If quitResult = Windows.Forms.DialogResult.OK Then
            Application.Exit()
        End If
    End Sub

    ''' <summary>
    ''' Reopens a .book file by refilling this form from its five lines, then hands off to
    ''' Write_Book as bookCreate_Click does.
    ''' </summary>
    Private Sub bookLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bookLoad.Click
        Dim bookRead As StreamReader
        Dim resultLoad As Windows.Forms.DialogResult = loadBook.ShowDialog
        Dim fileSearch As String
        Dim lLength, lMax As Integer
        If resultLoad <> Windows.Forms.DialogResult.OK Then Exit Sub
        If Path.GetExtension(loadBook.FileName) = ".book" Then
            bookName.Text = Path.GetFileNameWithoutExtension(loadBook.FileName)
            bookFolder.Text = Path.GetDirectoryName(loadBook.FileName)
            ' Takes the book's own folder back off the path. For example,
            ' C:\Games\Quest\Data\Books\Quest.book gives name Quest, search text \Quest\Data\Books
            ' and folder C:\Games.
            fileSearch = Path.DirectorySeparatorChar & Path.Combine(bookName.Text, "Data", "Books")
            bookFolder.Text = Replace(bookFolder.Text, fileSearch, "")
            bookRead = File.OpenText(loadBook.FileName)

            bookNote.Text = bookRead.ReadLine
            bookTitle.Text = bookRead.ReadLine
            bookAuthor.Text = bookRead.ReadLine
            bookImage.Text = bookRead.ReadLine
            ' The stored type picks the matching type handler, which checks the radio button and
            ' sets the limits. The line sizes are the same as in bookCreate_Click. For any other
            ' value no handler runs, and lLength and lMax stay 0.
            theType = bookRead.ReadLine
            If theType = "Book" Then
                typeBook_Click(sender, e)
                lLength = 34
                lMax = 59
            ElseIf theType = "Scroll" Then
                typeScroll_Click(sender, e)
                lLength = 54
                lMax = 95
            ElseIf theType = "Paper" Then
                typePaper_Click(sender, e)
                lLength = 52
                lMax = 95
            End If

            Write_Book.Line01.MaxLength = lMax
            Write_Book.lineLength01.Text = "(" & lLength & ")"
            Write_Book.Line02.MaxLength = lMax
            Write_Book.lineLength02.Text = "(" & lLength & ")"
            Write_Book.Line03.MaxLength = lMax
            Write_Book.lineLength03.Text = "(" & lLength & ")"
            Write_Book.Line04.MaxLength = lMax
            Write_Book.lineLength04.Text = "(" & lLength & ")"
            Write_Book.Line05.MaxLength = lMax
            Write_Book.lineLength05.Text = "(" & lLength & ")"
            Write_Book.Line06.MaxLength = lMax
            Write_Book.lineLength06.Text = "(" & lLength & ")"
            Write_Book.Line07.MaxLength = lMax
            Write_Book.lineLength07.Text = "(" & lLength & ")"
            Write_Book.Line08.MaxLength = lMax
            Write_Book.lineLength08.Text = "(" & lLength & ")"
            Write_Book.Line09.MaxLength = lMax
            Write_Book.lineLength09.Text = "(" & lLength & ")"
            Write_Book.Line10.MaxLength = lMax
            Write_Book.lineLength10.Text = "(" & lLength & ")"
            Write_Book.Line11.MaxLength = lMax
            Write_Book.lineLength11.Text = "(" & lLength & ")"
            Write_Book.Line12.MaxLength = lMax
            Write_Book.lineLength12.Text = "(" & lLength & ")"
            Write_Book.Line13.MaxLength = lMax
            Write_Book.lineLength13.Text = "(" & lLength & ")"
            Write_Book.Line14.MaxLength = lMax
            Write_Book.lineLength14.Text = "(" & lLength & ")"


            ' Here the form is hidden before Load_Book is called with True, which is the reverse
            ' of the order used when creating.
            bookRead.Close()
            loadVal = True
            Me.Hide()
            Write_Book.Load_Book(loadVal, lLength, theType)
        Else : MsgBox("You must choose a '.book' file.")
        End If
    End Sub

    ''' <summary>
    ''' Each help button writes its text into the shared Show_Help box and shows that form without
    ''' blocking.
    ''' </summary>
    Private Sub helpFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles helpFolder.Click
        Show_Help.helpBox.Text = "This is a Read-Only box that is filled in when you press the 'Browse' button."
        Show_Help.Show()
    End Sub

    Private Sub helpName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles helpName.Click
        Show_Help.helpBox.Text = "This is a Read-Only box that is filled in when you press the 'Browse' button."
        Show_Help.Show()
    End Sub

    Private Sub helpNote_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles helpNote.Click
        Show_Help.helpBox.Text = "This field is for a personal note, not used in RMXP."
        Show_Help.Show()
    End Sub

    Private Sub helpTitle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles helpTitle.Click
        Show_Help.helpBox.Text = "This is where you generally put in the Title of your book."
        Show_Help.Show()
    End Sub

    Private Sub helpAuthor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles helpAuthor.Click
        Show_Help.helpBox.Text = "You can use this field to put in an author or extended title for your book."
        Show_Help.Show()
    End Sub

    Private Sub helpImage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles helpImage.Click
        Show_Help.helpBox.Text = "This is a Read-Only box that is filled in when you press the 'Browse' button." & cr & _
                                 "It is not required to have an Image here."

        Show_Help.Show()
    End Sub

    Private Sub helpType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Show_Help.helpBox.Text = "Use the 3 radio buttons to select what type of book you are making." & cr & cr & _
                                 "Book: A two page per screen book allowing two pictures(one per page)." & cr & cr & _
                                 "Scroll: A one page per screen book looking like a scroll, can use larger images but only one image per screen/page." & cr & cr & _
                                 "Paper: The simplest form very similar to a Scroll except can use slightly larger images per page and slightly longer lines of text."
        Show_Help.Show()
    End Sub

    Private Sub Tutorial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tutorial.Click
        ' Opens help.chm from the application folder, with this form as the owner.
        Help.ShowHelp(Me, Application.StartupPath & "\help.chm")
    End Sub

    ''' <summary>
    ''' Book limits: pictures up to 300 wide and 350 high, and 34 characters for title and author.
    ''' These are set on this form and mirrored onto Change_Book.
    ''' </summary>
    Private Sub typeBook_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles typeBook.Click
        theType = "Book"
        typeBook.Checked = True
        typeScroll.Checked = False
        typePaper.Checked = False
        maxWidth.Text = 300
        maxHeight.Text = 350
        bookTitle.MaxLength = 34
        bookAuthor.MaxLength = 34
        Change_Book.maxWidth.Text = 300
        Change_Book.maxHeight.Text = 350
        Change_Book.bookTitle.MaxLength = 34
        Change_Book.bookAuthor.MaxLength = 34
    End Sub

    ''' <summary>
    ''' Paper limits: pictures up to 500 wide and 300 high, and 52 characters for title and author,
    ''' on both forms.
    ''' </summary>
    Private Sub typePaper_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles typePaper.Click
        theType = "Paper"
        typeBook.Checked = False
        typeScroll.Checked = False
        typePaper.Checked = True
        maxWidth.Text = 500
        maxHeight.Text = 300
        bookTitle.MaxLength = 52
        bookAuthor.MaxLength = 52
        Change_Book.maxWidth.Text = 500
        Change_Book.maxHeight.Text = 300
        Change_Book.bookTitle.MaxLength = 52
        Change_Book.bookAuthor.MaxLength = 52
    End Sub

    ''' <summary>
    ''' Scroll limits: pictures up to 400 wide and 200 high, and 54 characters for title and author,
    ''' on both forms.
    ''' </summary>
    Private Sub typeScroll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles typeScroll.Click
        theType = "Scroll"
        typeBook.Checked = False
        typeScroll.Checked = True
        typePaper.Checked = False
        maxWidth.Text = 400
        maxHeight.Text = 200
        bookTitle.MaxLength = 54
        bookAuthor.MaxLength = 54
        Change_Book.maxWidth.Text = 400
        Change_Book.maxHeight.Text = 200
        Change_Book.bookTitle.MaxLength = 54
        Change_Book.bookAuthor.MaxLength = 54
    End Sub

    ''' <summary>
    ''' Once the text reaches MaxLength the box accepts no more characters, so every key release at
    ''' the limit plays the sound again. Audio.Play returns without waiting for the sound to finish.
    ''' </summary>
    Private Sub bookTitle_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles bookTitle.KeyUp
        If bookTitle.Text.Length >= bookTitle.MaxLength Then
            My.Computer.Audio.Play(playEOL)
        End If
    End Sub

    Private Sub bookAuthor_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles bookAuthor.KeyUp
        If bookAuthor.Text.Length >= bookAuthor.MaxLength Then
            My.Computer.Audio.Play(playEOL)
        End If
    End Sub

    ''' <summary>
    ''' Setting Text to Nothing leaves the box empty, so a later create writes the single-space
    ''' picture line and copies nothing. Browsing is enabled again.
    ''' </summary>
    Private Sub removeImage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles removeImage.Click
        bookImage.Text = Nothing
        imageBrowse.Enabled = True
        removeImage.Enabled = False
    End Sub
End Class
