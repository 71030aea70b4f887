''' <summary>The jobs of the Create Book window.</summary>
Public Class BookCreateTests

    <Fact>
    Sub BrowseNamesTheBookAndReplacesSpaces()
        ' Each test gets its own empty folder under the temp path, so files left by other tests
        ' cannot affect the outcome.
        Dim folder As String = NewFolder()
        Run(Sub()
                Start()
                ' Handlers answer modal dialogs in the order they open: the file dialog gets a
                ' path whose last part contains a space, and the message box that follows is
                ' recorded and dismissed.
                Answer(Choose(folder & "/My Book"), Note())
                App.Book_Create.fileBrowse.PerformClick()
                Assert.Equal(folder, App.Book_Create.bookFolder.Text)
                ' The chosen path is split into its folder and a book name, and the space in "My
                ' Book" becomes an underscore.
                Assert.Equal("My_Book", App.Book_Create.bookName.Text)
                Assert.Contains("cannot have spaces", Messages.Single())
            End Sub)
    End Sub

    <Fact>
    Sub CoverImageMustBeAPngWithinTheTypesSize()
        Dim folder As String = NewFolder()
        ' 300x350 matches the limit that the Book type sets in the type test; the second picture
        ' is one pixel too tall.
        Dim cover As String = Png(folder, "Cover", 300, 350)
        Dim tooLarge As String = Png(folder, "Large", 300, 351)
        Dim notPng As String = Path.Combine(folder, "cover.jpg")
        ' This file has a .jpg name and text content, so it is not a picture.
        File.WriteAllText(notPng, "not a picture")
        Run(Sub()
                Start()
                Dim create = App.Book_Create
                ' The file dialog is followed by a preview that asks for confirmation, and
                ' answering No leaves the image box empty.
                Answer(Choose(cover), Press("No"))
                create.imageBrowse.PerformClick()
                Assert.Equal("", create.bookImage.Text)
                ' Two clicks open four dialogs, so four handlers are queued in opening order: a
                ' file dialog and a message box for each click. A mismatch makes Run fail because
                ' a dialog is unexpected or a queued answer is never used.
                Answer(Choose(notPng), Note(), Choose(tooLarge), Note())
                create.imageBrowse.PerformClick()
                create.imageBrowse.PerformClick()
                Assert.Equal("", create.bookImage.Text)
                Assert.Contains("other than a PNG", Messages(0))
                Assert.Contains("Your Image is 300x351 and the Max is 300x350", Messages(1))

                Answer(Choose(cover), Press("Yes"))
                create.imageBrowse.PerformClick()
                ' The accepted path is stored in lower case, so the expected value is lowered too.
                Assert.Equal(cover.ToLower(), create.bookImage.Text)
                Assert.False(create.imageBrowse.Enabled)
                Assert.True(create.removeImage.Enabled)

                ' Removing the image reverses the enabled state of the two buttons and clears the
                ' path.
                create.removeImage.PerformClick()
                Assert.Equal("", create.bookImage.Text)
                Assert.True(create.imageBrowse.Enabled)
                Assert.False(create.removeImage.Enabled)
            End Sub)
    End Sub

    <Fact>
    Sub TypeSetsTheLimitsHereAndOnChangeBook()
        Run(Sub()
                Start()
                Dim create = App.Book_Create
                ' Width and Height are strings because they are compared with Text, while Length
                ' is compared with MaxLength.
                For Each type In {New With {.Button = create.typeScroll, .Width = "400", .Height = "200", .Length = 54},
                                  New With {.Button = create.typePaper, .Width = "500", .Height = "300", .Length = 52},
                                  New With {.Button = create.typeBook, .Width = "300", .Height = "350", .Length = 34}}
                    type.Button.PerformClick()
                    Assert.True(type.Button.Checked)
                    Assert.Equal({type.Width, type.Height}, {create.maxWidth.Text, create.maxHeight.Text})
                    Assert.Equal({type.Length, type.Length}, {create.bookTitle.MaxLength, create.bookAuthor.MaxLength})
                    ' The chosen type also sets the limits on Change_Book's default instance, even
                    ' though that window is not shown.
                    Assert.Equal({type.Width, type.Height}, {App.Change_Book.maxWidth.Text, App.Change_Book.maxHeight.Text})
                    Assert.Equal({type.Length, type.Length}, {App.Change_Book.bookTitle.MaxLength, App.Change_Book.bookAuthor.MaxLength})
                Next
            End Sub)
    End Sub

    <Fact>
    Sub CreateMakesTheFolderTreeAndBookAndOpensTheEditor()
        Dim folder As String = NewFolder()
        Dim cover As String = Png(folder, "Cover", 40, 40)
        Run(Sub()
                Start()
                ' CreateBook picks the typeScroll radio button, fills in the note, title, author
                ' and cover, and queues a Note handler for the closing message.
                CreateBook(folder, "Tale", "Scroll", cover)
                Assert.Contains("ready to start writing", Messages.Single())
                Dim book As String = folder & "/Tale/Data/Books/Tale.book"
                ' The book file begins with the note, title, author, the cover's stored name and
                ' the type, one per line.
                Assert.Equal({"A note", "A Title", "An Author", "bi_cover", "Scroll"}, File.ReadAllLines(book).Take(5))
                ' The cover is copied under the new book's Graphics tree with the name recorded in
                ' the book file.
                Assert.True(File.Exists(folder & "/Tale/Graphics/Pictures/Books/Tale/bi_cover.png"))
                Assert.False(App.Book_Create.Visible)
                Assert.True(App.Write_Book.Visible)
                Assert.Equal(95, App.Write_Book.Line14.MaxLength)
                Assert.Equal("(54)", App.Write_Book.lineLength14.Text)
            End Sub)
    End Sub

    <Fact>
    Sub CreateWithNoFolderMarksFolderAndNameRed()
        Run(Sub()
                Start()
                Dim create = App.Book_Create
                create.bookTitle.Text = "The Title"
                ' No dialogs are queued, so any message box here would make Run fail. Creation
                ' must stop at validation.
                create.bookCreate.PerformClick()
                Assert.Equal(Color.Red, create.bookFolder.BackColor)
                Assert.Equal(Color.Red, create.bookName.BackColor)
                Assert.True(create.Visible)
                Assert.False(App.Write_Book.Visible)
            End Sub)
    End Sub

    <Fact>
    Sub QuitAsksFirst()
        Run(Sub()
                Start()
                ' Answering No keeps the window open and leaves the question in warnQuit.
                Answer(Press("No"))
                App.Book_Create.quitApp.PerformClick()
                Assert.True(App.Book_Create.Visible)
                Assert.Equal("Are you sure you want to quit?", App.warnQuit.TextBox1.Text)

                Answer(Press("Yes"))
                App.Book_Create.quitApp.PerformClick()
                ' Answering Yes closes every form; Start disposes them again before the next test.
                Assert.Empty(Application.OpenForms)
            End Sub)
    End Sub

    <Fact>
    Sub EachHelpButtonShowsItsText()
        Run(Sub()
                Start()
                Dim create = App.Book_Create
                For Each help In {New With {.Button = create.helpFolder, .Text = "filled in when you press the 'Browse' button"},
                                  New With {.Button = create.helpName, .Text = "filled in when you press the 'Browse' button"},
                                  New With {.Button = create.helpNote, .Text = "personal note"},
                                  New With {.Button = create.helpTitle, .Text = "Title of your book"},
                                  New With {.Button = create.helpAuthor, .Text = "author or extended title"},
                                  New With {.Button = create.helpImage, .Text = "not required to have an Image"}}
                    ' The box is cleared first so that Contains cannot pass on text left by the
                    ' previous button. helpFolder and helpName expect the same text.
                    App.Show_Help.helpBox.Text = ""
                    help.Button.PerformClick()
                    Assert.True(App.Show_Help.Visible)
                    Assert.Contains(help.Text, App.Show_Help.helpBox.Text)
                Next
            End Sub)
    End Sub

    <Fact>
    Sub TutorialOpensTheShippedHelpFile()
        Dim folder As String = NewFolder()
        ' The fake viewer script writes its arguments to the "opened" file, so the test can see
        ' which file the Tutorial button asked Mono to show.
        Dim viewer As String = Path.Combine(folder, "viewer")
        Dim opened As String = Path.Combine(folder, "opened")
        File.WriteAllText(viewer, "#!/bin/sh" & vbLf & "echo ""$@"" > " & opened & vbLf)
        Process.Start("chmod", "+x " & viewer).WaitForExit()
        Environment.SetEnvironmentVariable("MONO_HELP_VIEWER", viewer)
        Try
            Run(Sub()
                    Start()
                    App.Book_Create.Tutorial.PerformClick()
                    Dim waited As Integer = 0
                    ' The viewer runs as its own process, so the test pumps messages in 50 ms
                    ' steps for up to about five seconds until the output file appears.
                    Do Until File.Exists(opened) OrElse waited > 100
                        Pump(50)
                        waited += 1
                    Loop
                End Sub)
        Finally
            ' The variable is cleared even if Run throws, so later tests do not start the fake
            ' viewer.
            Environment.SetEnvironmentVariable("MONO_HELP_VIEWER", Nothing)
        End Try
        Dim helpFile As String = File.ReadAllText(opened).Trim()
        Assert.Equal(Path.Combine(Application.StartupPath, "help.chm"), helpFile)
        ' The opened file must be byte-for-byte the help.chm built beside the tests, which UI's
        ' constructor copies to the startup path.
        Assert.Equal(File.ReadAllBytes(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "help.chm")), File.ReadAllBytes(helpFile))
    End Sub

    <Fact>
    Sub TitleAtItsMaximumLengthPlaysTheEndOfLineSound()
        Run(Sub()
                Start()
                Dim create = App.Book_Create
                ' SoundPlayed clears the player each time it is read, so this first call discards
                ' any earlier sound.
                SoundPlayed()
                ' 33 characters stays under the 34-character limit that the default type gives the
                ' title, so no sound plays until the 34th.
                create.bookTitle.Text = New String("t"c, 33)
                KeyUp(create.bookTitle)
                Assert.Null(SoundPlayed())
                create.bookTitle.Text = New String("t"c, 34)
                KeyUp(create.bookTitle)
                Assert.Equal(Application.StartupPath & "\sound\eol.wav", SoundPlayed())
                ' A second of pumping after the sound checks that the window is still shown once
                ' pending messages have been handled.
                Pump(1000)
                Assert.True(create.Visible)
            End Sub)
    End Sub
End Class
