''' <summary>The jobs of the editor, Write_Book, on books made in the test.</summary>
Public Class WriteBookTests

    ''' <summary>
    ''' Returns one flag per requested line, True where that line's text box is disabled. The "00"
    ''' format turns 1 into "Line01" and 14 into "Line14", matching the editor's control names.
    ''' </summary>
    Private Shared Function Locked(lineNumbers As IEnumerable(Of Integer)) As Boolean()
        Return lineNumbers.Select(Function(n) Not Editor(Of TextBox)("Line" & n.ToString("00")).Enabled).ToArray()
    End Function

    <Fact>
    Sub LoadRestoresTheBookAndItsFirstPage()
        ' Each test starts from its own new folder, so books, copied pictures and saved files from
        ' one test never meet another's.
        Dim folder As String = NewFolder()
        Run(Sub()
                ' A second Start() later in the test begins the program again, so whatever is
                ' asserted after it comes only from the saved .book file.
                Start()
                CreateBook(folder, "Tale", "Scroll")
                Dim editor = App.Write_Book
                Write(editor.Line01, "page one")
                Write(editor.Line03, "third line")
                ' The first click stores page one and opens page two. The second stores page two,
                ' so both pages exist before the save.
                editor.addPage.PerformClick()
                Write(editor.Line01, "page two")
                editor.addPage.PerformClick()
                editor.bookSave.PerformClick()

                Start()
                ' The reply is set up before the click that opens the file dialog, so the dialog
                ' receives the saved book's path.
                Answer(Choose(folder & "/Tale/Data/Books/Tale.book"))
                App.Book_Create.bookLoad.PerformClick()
                Dim create = App.Book_Create
                Assert.Equal({folder, "Tale"}, {create.bookFolder.Text, create.bookName.Text})
                ' The fourth header field is a single space because the book has no cover picture.
                Assert.Equal({"A note", "A Title", "An Author", " "}, {create.bookNote.Text, create.bookTitle.Text, create.bookAuthor.Text, create.bookImage.Text})
                editor = App.Write_Book
                Assert.True(editor.Visible)
                Assert.Equal({"page one", "", "third line", ""}, {editor.Line01.Text, editor.Line02.Text, editor.Line03.Text, editor.Line14.Text})
                Assert.Equal("Page #1", editor.GroupBox1.Text)
                Assert.Equal("(54)", editor.lineLength02.Text)
            End Sub)
    End Sub

    <Fact>
    Sub LoadShowsPageOnesPictureLocked()
        Dim folder As String = NewFolder()
        Dim picture As String = Png(folder, "pic", 100, 50)
        Run(Sub()
                Start()
                CreateBook(folder, "Tale")
                AddPicture(App.Write_Book.addImage3, picture)
                App.Write_Book.addPage.PerformClick()
                App.Write_Book.bookSave.PerformClick()

                Start()
                Answer(Choose(folder & "/Tale/Data/Books/Tale.book"))
                App.Book_Create.bookLoad.PerformClick()
                Assert.Equal({False, True, True, True, False}, Locked({2, 3, 4, 5, 6}))
                Assert.True(App.Write_Book.removeImage3.Enabled)
            End Sub)
    End Sub

    <Fact>
    Sub PictureOnALineIsCopiedAndLocksTheLinesItCovers()
        Dim folder As String = NewFolder()
        ' The 200 px wide picture is accepted, while the 201 px one is refused. Together they
        ' bracket the width limit.
        Dim picture As String = Png(folder, "pic", 200, 50)
        Dim notPng As String = Path.Combine(folder, "pic.gif")
        File.WriteAllText(notPng, "not a picture")
        Dim tooWide As String = Png(folder, "wide", 201, 20)
        Dim tooTall As String = Png(folder, "tall", 20, 45)
        Dim pictures As String = folder & "/Tale/Graphics/Pictures/Books/Tale"
        Run(Sub()
                Start()
                CreateBook(folder, "Tale")
                Dim editor = App.Write_Book
                Write(editor.Line02, "keep")
                ' The five replies serve two clicks on addImage1. The first uses the non-PNG file
                ' and its note. The second uses the too-wide file, the Yes and its note.
                Answer(Choose(notPng), Note(), Choose(tooWide), Press("Yes"), Note())
                editor.addImage1.PerformClick()
                editor.addImage1.PerformClick()
                Answer(Choose(tooTall), Press("Yes"), Note())
                editor.addImage13.PerformClick()
                Assert.Contains("other than a PNG", Messages(1))
                Assert.Contains("too Wide to be displayed - 201 px", Messages(2))
                Assert.Contains("too large to be displayed - 45 px", Messages(3))
                Assert.Equal({"", "keep", ""}, {editor.Line01.Text, editor.Line02.Text, editor.Line13.Text})
                Assert.DoesNotContain(True, Locked(Enumerable.Range(1, 14)))
                ' No copy is made for a refused picture.
                Assert.Empty(Directory.GetFiles(pictures))

                Write(editor.Line02, "")
                AddPicture(editor.addImage1, picture)
                ' A line holding a picture shows the picture's generated name, "bi_" plus the
                ' source file name plus digits, rather than any text.
                Assert.Matches("^bi_pic_\d+$", editor.Line01.Text)
                ' The picture is copied into the book's own pictures folder under that generated
                ' name with ".png".
                Assert.Equal({pictures & "/" & editor.Line01.Text & ".png"}, Directory.GetFiles(pictures))
                Assert.Equal({True, True, True, False}, Locked({1, 2, 3, 4}))
                Assert.True(editor.removeImage1.Enabled)

                AddPicture(editor.addImage5, picture)
                Answer(Choose(tooTall), Press("Yes"), Note())
                editor.addImage4.PerformClick()
                Assert.Contains("too large to be displayed - 45 px", Messages.Last())
                Assert.Equal({False, True, True, True, False}, Locked({4, 5, 6, 7, 8}))
                ' The two accepted pictures give two copies. The refused one adds nothing.
                Assert.Equal(2, Directory.GetFiles(pictures).Length)
            End Sub)
    End Sub

    <Fact>
    Sub RemovingAPictureUnlocksItsLinesAndDeletesTheCopy()
        Dim folder As String = NewFolder()
        Dim picture As String = Png(folder, "pic", 100, 30)
        Dim pictures As String = folder & "/Tale/Graphics/Pictures/Books/Tale"
        Run(Sub()
                Start()
                CreateBook(folder, "Tale")
                Dim editor = App.Write_Book
                AddPicture(editor.addImage2, picture)
                Assert.Equal({False, True, True, False}, Locked({1, 2, 3, 4}))

                ' Removing the picture clears its line, deletes its copy, unlocks the covered
                ' lines and swaps which of the two buttons is enabled.
                editor.removeImage2.PerformClick()
                Assert.Empty(Directory.GetFiles(pictures))
                Assert.Equal("", editor.Line02.Text)
                Assert.DoesNotContain(True, Locked(Enumerable.Range(1, 14)))
                Assert.True(editor.addImage2.Enabled)
                Assert.False(editor.removeImage2.Enabled)
            End Sub)
    End Sub

    <Fact>
    Sub StoredPageWithAPictureIsShownLockedAgain()
        Dim folder As String = NewFolder()
        Dim picture As String = Png(folder, "pic", 100, 100)
        Run(Sub()
                Start()
                CreateBook(folder, "Tale")
                Dim editor = App.Write_Book
                AddPicture(editor.addImage1, picture)
                ' The generated name is kept so it can be compared after returning to this page.
                Dim name As String = editor.Line01.Text
                Write(editor.Line07, "after the picture")
                editor.addPage.PerformClick()
                Assert.Equal("Page #2", editor.GroupBox1.Text)
                ' The new page starts with every line open. Locks belong to the page that holds
                ' the picture.
                Assert.DoesNotContain(True, Locked(Enumerable.Range(1, 14)))

                editor.prevPage.PerformClick()
                Assert.Equal("Page #1", editor.GroupBox1.Text)
                Assert.Equal({name, "after the picture"}, {editor.Line01.Text, editor.Line07.Text})
                Assert.Equal({True, True, True, True, True, False}, Locked({1, 2, 3, 4, 5, 6}))
                Assert.True(editor.removeImage1.Enabled)
            End Sub)
    End Sub

    <Fact>
    Sub ModifyCancelChangesNothingAndOkSavesTheNewHeader()
        Dim folder As String = NewFolder()
        ' The cover file is named "Cover". The header is later expected to hold the lower-case
        ' "bi_cover".
        Dim cover As String = Png(folder, "Cover", 40, 40)
        Dim book As String = folder & "/Tale/Data/Books/Tale.book"
        Run(Sub()
                Start()
                CreateBook(folder, "Tale", cover:=cover)
                Dim editor = App.Write_Book
                ' The file contents before the dialog are kept, to prove that Cancel writes
                ' nothing.
                Dim before As String = File.ReadAllText(book)
                ' The action runs on the Change_Book dialog when the next click opens it. Here it
                ' edits the title and then cancels.
                Answer(Act(Of Book_Writer.Change_Book)(Sub(change)
                                                           change.bookTitle.Text = "Other Title"
                                                           change.Cancel_Button.PerformClick()
                                                       End Sub))
                editor.baseChange.PerformClick()
                Assert.Equal("A Title", App.Book_Create.bookTitle.Text)
                Assert.Equal(before, File.ReadAllText(book))

                Answer(Act(Of Book_Writer.Change_Book)(Sub(change)
                                                           change.bookNote.Text = "New note"
                                                           change.bookTitle.Text = "New Title"
                                                           change.bookAuthor.Text = "New Author"
                                                           change.OK_Button.PerformClick()
                                                       End Sub), Press("Yes"))
                editor.baseChange.PerformClick()
                ' The first five file lines are note, title, author, cover name and type. The
                ' cover keeps its "bi_cover" name and copy through the rewrite.
                Assert.Equal({"New note", "New Title", "New Author", "bi_cover", "Book"}, File.ReadAllLines(book).Take(5))
                Assert.True(File.Exists(folder & "/Tale/Graphics/Pictures/Books/Tale/bi_cover.png"))
            End Sub)
    End Sub

    <Fact>
    Sub ModifyMovesOrRenamesTheBooksFolderPicturesAndFile()
        Dim folder As String = NewFolder()
        Dim picture As String = Png(folder, "pic", 20, 20)
        Run(Sub()
                Start()
                CreateBook(folder, "Tale")
                Dim editor = App.Write_Book
                AddPicture(editor.addImage1, picture)
                ' The picture's generated name keeps its form after the move, only under the new
                ' book's folder.
                Dim name As String = editor.Line01.Text
                editor.addPage.PerformClick()
                ' A move is one dialog sequence: pick a new folder, press OK, choose the target
                ' path, confirm with Yes. The last part of the target path becomes the book's
                ' name.
                Dim moveTo = Sub(target As String)
                                 Answer(Act(Of Book_Writer.Change_Book)(Sub(change)
                                                                            change.changeFolder.PerformClick()
                                                                            change.OK_Button.PerformClick()
                                                                        End Sub), Choose(target), Press("Yes"))
                                 editor.baseChange.PerformClick()
                             End Sub
                moveTo(folder & "/Saga")
                ' Moving to "<folder>/Saga" removes the old Tale folder entirely.
                Assert.False(Directory.Exists(folder & "/Tale"))
                Assert.True(File.Exists(folder & "/Saga/Graphics/Pictures/Books/Saga/" & name & ".png"))
                Dim lines As String() = File.ReadAllLines(folder & "/Saga/Data/Books/Saga.book")
                ' In the renamed file, index 1 is the title, index 4 the type and index 5 the
                ' first line of page one, which still holds the picture name.
                Assert.Equal({"A Title", "Book", name}, {lines(1), lines(4), lines(5)})
                Assert.Equal("Saga", App.Book_Create.bookName.Text)

                ' The Shelf folder is created first so the target's parent exists. The book name
                ' stays Saga while its folder becomes Shelf.
                Directory.CreateDirectory(folder & "/Shelf")
                moveTo(folder & "/Shelf/Saga")
                Assert.False(Directory.Exists(folder & "/Saga"))
                Assert.True(File.Exists(folder & "/Shelf/Saga/Graphics/Pictures/Books/Saga/" & name & ".png"))
                Assert.True(File.Exists(folder & "/Shelf/Saga/Data/Books/Saga.book"))
                ' The book folder shown becomes the target's parent, not the target itself.
                Assert.Equal(folder & "/Shelf", App.Book_Create.bookFolder.Text)
            End Sub)
    End Sub

    <Fact>
    Sub RefreshReloadsTheLastSaveOnPageOne()
        Dim folder As String = NewFolder()
        Dim picture As String = Png(folder, "pic", 20, 30)
        Run(Sub()
                Start()
                CreateBook(folder, "Tale")
                Dim editor = App.Write_Book
                Write(editor.Line01, "saved page")
                AddPicture(editor.addImage3, picture)
                editor.addPage.PerformClick()
                editor.bookSave.PerformClick()
                ' This text is typed and stored after the save, so the reload must drop it.
                Write(editor.Line03, "not saved")
                editor.addPage.PerformClick()

                Answer(Press("Yes"))
                editor.bookRefresh.PerformClick()
                ' Confirming the warning with Yes restores page one as saved. The page count falls
                ' back to one stored page, so neither arrow is enabled.
                Assert.Equal("Reload from last save?", App.warnQuit.TextBox1.Text)
                Assert.Equal("Page #1", editor.GroupBox1.Text)
                Assert.False(editor.prevPage.Enabled)
                Assert.False(editor.nextPage.Enabled)
                Assert.Equal("saved page", editor.Line01.Text)
                Assert.Equal({False, False, True, True, False}, Locked({1, 2, 3, 4, 5}))
                ' The preview is rebuilt from the reload as well, not only the visible page.
                Assert.DoesNotContain("not saved", editor.filePreview.Text)
            End Sub)
    End Sub

    <Fact>
    Sub CreateNewBookStartsTheNextBookFromItsOwnContent()
        Dim folder As String = NewFolder()
        Run(Sub()
                Start()
                CreateBook(folder, "First")
                Dim editor = App.Write_Book
                Write(editor.Line01, "first book")
                editor.addPage.PerformClick()
                Write(editor.Line01, "typed")
                ' Answering No to the save question abandons the first book's unsaved page.
                Answer(Press("No"))
                editor.newBook.PerformClick()
                Assert.Equal("Save First before starting a New book?", App.warnQuit.TextBox1.Text)
                Assert.True(App.Book_Create.Visible)
                Assert.False(editor.Visible)
                ' Book_Create comes back with an empty name field, so nothing carries over from
                ' "First".
                Assert.Equal("", App.Book_Create.bookName.Text)

                CreateBook(folder, "Second")
                ' The same editor instance is reused for the second book, so its pages must be
                ' reset rather than rebuilt.
                Assert.Same(editor, App.Write_Book)
                Assert.Equal({"Page #1", "", ""}, {editor.GroupBox1.Text, editor.Line01.Text, editor.Line02.Text})
                Write(editor.Line01, "second book")
                editor.addPage.PerformClick()
                editor.bookSave.PerformClick()
                Dim lines As String() = File.ReadAllLines(folder & "/Second/Data/Books/Second.book")
                ' Index 5 is the first line of the second book's page one.
                Assert.Equal("second book", lines(5))
                Assert.DoesNotContain("first book", lines)
                Assert.DoesNotContain("first book", editor.filePreview.Text)
            End Sub)
    End Sub

    <Fact>
    Sub CreateNewBookAfterABookWithACoverLetsTheNextChooseOne()
        Dim folder As String = NewFolder()
        Dim cover As String = Png(folder, "cover", 100, 100)
        Run(Sub()
                Start()
                CreateBook(folder, "First", cover:=cover)
                Answer(Press("No"))
                App.Write_Book.newBook.PerformClick()
                ' Because the previous book had a cover, the Browse button must still open the
                ' picker and accept one for the new book. The chosen path is shown lower-cased.
                Answer(Choose(cover), Press("Yes"))
                App.Book_Create.imageBrowse.PerformClick()
                Assert.Equal(cover.ToLower(), App.Book_Create.bookImage.Text)
            End Sub)
    End Sub

    <Fact>
    Sub LoadedBookKeepsItsTypeForTheInstructions()
        Dim folder As String = NewFolder()
        Run(Sub()
                Start()
                ' The Paper type is saved into the header and must come back after a restart.
                CreateBook(folder, "Tale", "Paper")
                Start()
                Answer(Choose(folder & "/Tale/Data/Books/Tale.book"))
                App.Book_Create.bookLoad.PerformClick()
                Assert.True(App.Book_Create.typePaper.Checked)
                ' Loading a Paper book also sets the size limits to 500 by 300.
                Assert.Equal({"500", "300"}, {App.Book_Create.maxWidth.Text, App.Book_Create.maxHeight.Text})

                Answer(Press("OK"))
                App.Write_Book.Instructions.PerformClick()
                ' The script line names the book and its stored type. The second form adds the
                ' value 150.
                Assert.Equal("$scene = Book_Event.new(""Tale"",""Paper"")", App.setupInst.instCode.Text)
                Assert.Equal("$scene = Book_Event.new(""Tale"",""Paper"",150)", App.setupInst.InstOpac.Text)
            End Sub)
    End Sub

    <Fact>
    Sub FirstAndNextStepThroughStoredPagesAndStopAtPage99()
        Dim folder As String = NewFolder()
        Run(Sub()
                Start()
                CreateBook(folder, "Tale")
                Dim editor = App.Write_Book
                Write(editor.Line01, "page 1")
                editor.addPage.PerformClick()
                Write(editor.Line01, "page 2")
                editor.addPage.PerformClick()
                ' On the newest, empty page there is nothing further to step to, so Next is
                ' disabled.
                Assert.False(editor.nextPage.Enabled)

                editor.firstPage.PerformClick()
                Assert.Equal({"Page #1", "page 1"}, {editor.GroupBox1.Text, editor.Line01.Text})
                Assert.True(editor.nextPage.Enabled)
                editor.nextPage.PerformClick()
                Assert.Equal({"Page #2", "page 2"}, {editor.GroupBox1.Text, editor.Line01.Text})

                ' From page 2, Next opens page 3, the first unstored page. The loop then fills
                ' pages 3 to 98.
                editor.nextPage.PerformClick()
                For page As Integer = 3 To 98
                    Write(editor.Line01, "page " & page)
                    editor.addPage.PerformClick()
                Next
                Write(editor.Line01, "page 99")
                ' Adding on page 99 brings up a note. The editor stays on page 99 with its text
                ' instead of opening page 100.
                Answer(Note())
                editor.addPage.PerformClick()
                Assert.Equal({"Page #99", "page 99"}, {editor.GroupBox1.Text, editor.Line01.Text})
                Answer(Note())
                editor.nextPage.PerformClick()
                ' Next on page 99 is refused with a note, and the page and its text stay
                ' unchanged.
                Assert.Contains("You cannot make any more pages", Messages.Last())
                Assert.Equal({"Page #99", "page 99"}, {editor.GroupBox1.Text, editor.Line01.Text})
            End Sub)
    End Sub

    <Fact>
    Sub NonPngOnLinesFourToSevenClearsOnlyThatLine()
        Dim folder As String = NewFolder()
        Dim notPng As String = Path.Combine(folder, "pic.gif")
        File.WriteAllText(notPng, "not a picture")
        Run(Sub()
                Start()
                CreateBook(folder, "Tale")
                Dim editor = App.Write_Book
                Write(editor.Line01, "first line")
                For Each n In {4, 5, 6, 7}
                    Answer(Choose(notPng), Note())
                    ' The button is found by name, so "addImage" & 4 gives "addImage4", and so on
                    ' up to 7.
                    UI.Editor(Of Button)("addImage" & n).PerformClick()
                    Assert.Contains("other than a PNG", Messages.Last())
                    Assert.Equal("first line", editor.Line01.Text)
                Next
            End Sub)
    End Sub

    <Fact>
    Sub LineCounterCountsDownAndTurnsRedPastTheTypesLength()
        Dim folder As String = NewFolder()
        Run(Sub()
                Start()
                CreateBook(folder, "Tale")
                Dim editor = App.Write_Book
                SoundPlayed()
                Write(editor.Line05, New String("x"c, 34))
                Assert.Equal("(0)", editor.lineLength05.Text)
                Assert.Equal({Color.Black, Color.Black}, {editor.Line05.ForeColor, editor.lineLength05.ForeColor})
                Assert.Null(SoundPlayed())

                ' Two characters over the limit give "(-2)", turn the line and counter red, play
                ' eol.wav and disable the picture button for that line.
                Write(editor.Line05, New String("x"c, 36))
                Assert.Equal("(-2)", editor.lineLength05.Text)
                Assert.Equal({Color.Red, Color.Red}, {editor.Line05.ForeColor, editor.lineLength05.ForeColor})
                Assert.Equal(Application.StartupPath & "\sound\eol.wav", SoundPlayed())
                Assert.False(editor.addImage5.Enabled)

                ' Clearing the line restores the full "(34)", black text and the picture button.
                Write(editor.Line05, "")
                Assert.Equal("(34)", editor.lineLength05.Text)
                Assert.Equal(Color.Black, editor.Line05.ForeColor)
                Assert.True(editor.addImage5.Enabled)
            End Sub)
    End Sub

    <Fact>
    Sub AddPageStoresThePageAndShowsTheNext()
        Dim folder As String = NewFolder()
        Run(Sub()
                Start()
                CreateBook(folder, "Tale")
                Dim editor = App.Write_Book
                Write(editor.Line01, "first")
                Write(editor.Line03, "third")
                editor.addPage.PerformClick()
                ' Adding a page clears the lines for page 2. Previous becomes possible, Next does
                ' not, and there is now something to save.
                Assert.Equal({"Page #2", "", ""}, {editor.GroupBox1.Text, editor.Line01.Text, editor.Line03.Text})
                Assert.True(editor.prevPage.Enabled)
                Assert.False(editor.nextPage.Enabled)
                Assert.True(editor.bookSave.Enabled)
                ' A stored page is 14 entries. An empty line is written as a single space, so page
                ' one is "first", " ", "third" and eleven more spaces.
                Dim page As String() = {"first", " ", "third"}.Concat(Enumerable.Repeat(" ", 11)).ToArray()
                ' The preview is the five header lines, the stored page and a trailing empty
                ' entry, separated by CRLF.
                Assert.Equal({"A note", "A Title", "An Author", " ", "Book"}.Concat(page).Concat({""}),
                             editor.filePreview.Text.Split({vbCrLf}, StringSplitOptions.None))
            End Sub)
    End Sub

    <Fact>
    Sub SaveWritesTheHeaderAndEveryStoredPageInOrder()
        Dim folder As String = NewFolder()
        Run(Sub()
                Start()
                CreateBook(folder, "Tale", "Scroll")
                Dim editor = App.Write_Book
                Write(editor.Line01, "page one")
                editor.addPage.PerformClick()
                Write(editor.Line14, "page two")
                editor.addPage.PerformClick()
                editor.bookSave.PerformClick()
                ' Once saved, the Save button stays off until something changes.
                Assert.False(editor.bookSave.Enabled)
                Dim lines As String() = File.ReadAllLines(folder & "/Tale/Data/Books/Tale.book")
                Assert.Equal({"A note", "A Title", "An Author", " ", "Scroll", "page one"}, lines.Take(6))
                Assert.Equal({"page two", ""}, lines.Skip(5 + 27))
                ' Indices 6 to 31 are the 26 empty lines between the two typed lines, each stored
                ' as a space.
                Assert.All(lines.Skip(6).Take(26), Sub(line) Assert.Equal(" ", line))
            End Sub)
    End Sub

    <Fact>
    Sub InstructionsShowTheScriptLineFolderAndBookFile()
        Dim folder As String = NewFolder()
        Run(Sub()
                Start()
                CreateBook(folder, "Tale", "Scroll")
                Answer(Press("OK"))
                App.Write_Book.Instructions.PerformClick()
                Dim instructions = App.setupInst
                Assert.Equal("$scene = Book_Event.new(""Tale"",""Scroll"")", instructions.instCode.Text)
                ' The folder and book paths are shown with backslashes and a trailing separator on
                ' the folder.
                Assert.Equal(folder & "\Tale\", instructions.instDir.Text)
                Assert.Equal(folder & "\Tale\Data\Books\Tale.book", instructions.instBook.Text)
                Assert.Equal("$scene = Book_Event.new(""Tale"",""Scroll"",150)", instructions.InstOpac.Text)
            End Sub)
    End Sub

    <Fact>
    Sub QuitAsksStoresTheTypedPageSavesAndShowsTheInstructions()
        Dim folder As String = NewFolder()
        Run(Sub()
                Start()
                CreateBook(folder, "Tale")
                Dim editor = App.Write_Book
                Write(editor.Line01, "page one")
                editor.addPage.PerformClick()
                Write(editor.Line02, "typed, not added")
                ' Answering No to the quit question keeps the editor open and changes nothing.
                Answer(Press("No"))
                editor.quitApp.PerformClick()
                Assert.True(editor.Visible)
                Assert.Equal("Are you sure you are finished with this book?", App.warnQuit.TextBox1.Text)

                ' The three replies confirm the quit, choose Add so the typed but unadded page is
                ' stored, and dismiss the instructions with OK.
                Answer(Press("Yes"), Press("Add"), Press("OK"))
                editor.quitApp.PerformClick()
                ' After quitting, no form stays open, yet the instructions form's text can still
                ' be read.
                Assert.Empty(Application.OpenForms)
                Dim lines As String() = File.ReadAllLines(folder & "/Tale/Data/Books/Tale.book")
                Assert.Equal({"page one", "typed, not added"}, {lines(5), lines(5 + 14 + 1)})
                ' With no type given, the book is saved as the default Book type.
                Assert.Equal("$scene = Book_Event.new(""Tale"",""Book"")", App.setupInst.instCode.Text)
            End Sub)
    End Sub

    <Fact>
    Sub HelpButtonsShowTheirText()
        Dim folder As String = NewFolder()
        Run(Sub()
                Start()
                CreateBook(folder, "Tale")
                ' Each help button fills the same Show_Help box with its own text.
                App.Write_Book.helpImage1.PerformClick()
                Assert.True(App.Show_Help.Visible)
                Assert.Contains("To remove an Image, press the 'R' button.", App.Show_Help.helpBox.Text)
                App.Write_Book.previewHelp.PerformClick()
                Assert.Contains("A preview of what your book file looks like.", App.Show_Help.helpBox.Text)
            End Sub)
    End Sub
End Class
