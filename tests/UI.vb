<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the program's own forms as a user would. Every step runs on one thread, because the
''' program's default instances (My.Forms) belong to the thread that made them. Modal dialogs are
''' answered, in the order they open, from a timer that ticks inside their message loop.
''' </summary>
Module UI
    Private ReadOnly work As New BlockingCollection(Of Action)
    Private ReadOnly answers As New Queue(Of Action(Of Form))
    Private ticker As System.Windows.Forms.Timer
    ''' <summary>The dialogs answered and still open.</summary>
    Private ReadOnly answered As New HashSet(Of Form)
    Private unexpected As String

    ''' <summary>The text of each message box the program showed, in order.</summary>
    Public ReadOnly Messages As New List(Of String)

    ''' <summary>The program's default instances of its forms.</summary>
    Function App() As Book_Writer.My.MyProject.MyForms
        Return Book_Writer.My.MyProject.Forms
    End Function

    ''' <summary>Where the program's last sound came from; Nothing when none played since the last call.</summary>
    Function SoundPlayed() As String
        Dim audio As Object = Book_Writer.My.MyProject.Computer.Audio
        Dim field = audio.GetType().GetField("m_Player", BindingFlags.NonPublic Or BindingFlags.Instance)
        Dim player = CType(field.GetValue(audio), Media.SoundPlayer)
        field.SetValue(audio, Nothing)
        Return If(player Is Nothing, Nothing, player.SoundLocation)
    End Function

    ''' <summary>A folder of its own for each test's books and pictures.</summary>
    Function NewFolder() As String
        Dim dir As String = Path.Combine(Path.GetTempPath(), "bookwriter-tests", Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        Return dir
    End Function

    Sub New()
        ' The forms look for help.chm and sound\eol.wav beside the running executable, which here is
        ' the test host; the build puts the shipped files beside the tests. xunit.runner.json keeps the
        ' tests in the test host's AppDomain, because Mono was seen to hang unloading one that had held
        ' the forms.
        Dim shipped As String = Path.GetDirectoryName(GetType(UI).Assembly.Location)
        If Path.GetFullPath(shipped).TrimEnd("/"c) <> Path.GetFullPath(Application.StartupPath).TrimEnd("/"c) Then
            Directory.CreateDirectory(Path.Combine(Application.StartupPath, "sound"))
            File.Copy(Path.Combine(shipped, "help.chm"), Path.Combine(Application.StartupPath, "help.chm"), True)
            File.Copy(Path.Combine(shipped, "sound", "eol.wav"), Path.Combine(Application.StartupPath, "sound", "eol.wav"), True)
        End If
        Dim worker As New Thread(Sub()
                                     ticker = New System.Windows.Forms.Timer With {.Interval = 50}
                                     AddHandler ticker.Tick, AddressOf Tick
                                     ticker.Start()
                                     For Each stepAction In work.GetConsumingEnumerable()
                                         stepAction()
                                     Next
                                 End Sub)
        worker.IsBackground = True
        worker.SetApartmentState(ApartmentState.STA)
        worker.Start()
    End Sub

    ''' <summary>Runs the steps on the forms' thread and rethrows what they threw.</summary>
    Sub Run(steps As Action)
        Dim failure As Exception = Nothing
        Dim done As New ManualResetEventSlim()
        work.Add(Sub()
                     Try
                         steps()
                         If unexpected IsNot Nothing Then Throw New Exception(unexpected)
                         If answers.Count > 0 Then Throw New Exception(answers.Count & " dialog(s) never opened")
                     Catch ex As Exception
                         failure = ex
                     Finally
                         answers.Clear()
                         unexpected = Nothing
                         done.Set()
                     End Try
                 End Sub)
        If Not done.Wait(TimeSpan.FromSeconds(30)) Then Throw New TimeoutException("the forms did not answer")
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ''' <summary>Starts the program afresh: every form is disposed and Book_Create is shown.</summary>
    Sub Start()
        Dim forms As Object = Book_Writer.My.MyProject.Forms
        For Each formProperty In forms.GetType().GetProperties()
            formProperty.SetValue(forms, Nothing)
        Next
        ' Ending the application (Quit does, and disposing Write_Book) posts quit messages through
        ' the X server; a message posted after them comes back after them, and by then they are taken.
        Dim drained As Boolean = False
        Using marker As New Control()
            marker.CreateControl()
            marker.BeginInvoke(New Action(Sub() drained = True))
            Do Until drained
                Application.DoEvents()
            Loop
        End Using
        Messages.Clear()
        Book_Writer.My.MyProject.Forms.Book_Create.Show()
    End Sub

    ''' <summary>Queues what to do with each of the next modal dialogs.</summary>
    Sub Answer(ParamArray handlers() As Action(Of Form))
        For Each handler In handlers
            answers.Enqueue(handler)
        Next
    End Sub

    Private Sub Tick(sender As Object, e As EventArgs)
        Dim dialog As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal AndAlso f.Visible)
        If dialog Is Nothing OrElse Not answered.Add(dialog) Then Return
        AddHandler dialog.VisibleChanged, Sub() If Not dialog.Visible Then answered.Remove(dialog)
        If answers.Count = 0 Then
            unexpected = "unexpected dialog: " & dialog.Text & " " & MessageText(dialog)
            dialog.BeginInvoke(New Action(AddressOf dialog.Close))
        Else
            answers.Dequeue()(dialog)
        End If
    End Sub

    ''' <summary>Presses the dialog's button with this text.</summary>
    Function Press(text As String) As Action(Of Form)
        Return Sub(dialog) Click(FindButton(dialog, text))
    End Function

    ''' <summary>Notes a message box's text in Messages and presses its first button.</summary>
    Function Note() As Action(Of Form)
        Return Sub(dialog)
                   Messages.Add(MessageText(dialog))
                   Click(dialog.Controls.OfType(Of Button)().First())
               End Sub
    End Function

    ''' <summary>
    ''' Types a full path into a file dialog's name box and presses Open or Save a second later.
    ''' Mono's file dialog makes thumbnails of the pictures in its folder on a thread that waits for
    ''' this one, and closing it in the meantime hangs both; the second lets the thumbnails finish.
    ''' </summary>
    Function Choose(fileName As String) As Action(Of Form)
        Return Sub(dialog)
                   Dim nameBox = All(dialog).OfType(Of ComboBox)().First(Function(c) c.DropDownStyle <> ComboBoxStyle.DropDownList)
                   nameBox.Text = fileName
                   Dim wait As New System.Windows.Forms.Timer With {.Interval = 1000}
                   AddHandler wait.Tick, Sub()
                                             wait.Dispose()
                                             Click(All(dialog).OfType(Of Button)().First(Function(b) b.Text = "Open" OrElse b.Text = "Save"))
                                         End Sub
                   wait.Start()
               End Sub
    End Function

    ''' <summary>
    ''' Does what a user does in the dialog: sets its fields, presses its buttons. Each showing of a
    ''' dialog is answered once, so a dialog opened from it is answered by the next handler.
    ''' </summary>
    Function Act(Of T As Form)(steps As Action(Of T)) As Action(Of Form)
        Return Sub(dialog) dialog.BeginInvoke(New Action(Sub() steps(CType(dialog, T))))
    End Function

    ''' <summary>Makes a book on the Create Book window as a user would, which opens the editor.</summary>
    Sub CreateBook(folder As String, name As String, Optional type As String = "Book", Optional cover As String = Nothing)
        Dim create = App.Book_Create
        Answer(Choose(folder & "/" & name))
        create.fileBrowse.PerformClick()
        CType(create.Controls.Find("type" & type, True)(0), RadioButton).PerformClick()
        create.bookNote.Text = "A note"
        create.bookTitle.Text = "A Title"
        create.bookAuthor.Text = "An Author"
        If cover IsNot Nothing Then
            Answer(Choose(cover), Press("Yes"))
            create.imageBrowse.PerformClick()
        End If
        Answer(Note())
        create.bookCreate.PerformClick()
    End Sub

    ''' <summary>Puts the picture on the button's line, accepting it in the preview.</summary>
    Sub AddPicture(addImage As Button, picture As String)
        Answer(Choose(picture), Press("Yes"))
        addImage.PerformClick()
    End Sub

    ''' <summary>Types the text into the box.</summary>
    Sub Write(box As TextBox, text As String)
        box.Text = text
        KeyUp(box)
    End Sub

    ''' <summary>A key released in the box, as typing raises it.</summary>
    Sub KeyUp(box As TextBox)
        GetType(Control).GetMethod("OnKeyUp", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(box, {New KeyEventArgs(Keys.A)})
    End Sub

    ''' <summary>Lets the forms handle what is pending for a while.</summary>
    Sub Pump(milliseconds As Integer)
        Dim until As Date = Date.Now.AddMilliseconds(milliseconds)
        Do While Date.Now < until
            Application.DoEvents()
            Thread.Sleep(20)
        Loop
    End Sub

    ''' <summary>A PNG of the given size.</summary>
    Function Png(folder As String, name As String, width As Integer, height As Integer) As String
        Dim file As String = Path.Combine(folder, name & ".png")
        Using picture As New Bitmap(width, height)
            picture.Save(file, Imaging.ImageFormat.Png)
        End Using
        Return file
    End Function

    ''' <summary>The editor's control with this name, such as Line03 or addImage3.</summary>
    Function Editor(Of T As Control)(name As String) As T
        Return CType(App.Write_Book.Controls.Find(name, True)(0), T)
    End Function

    Private Function MessageText(dialog As Form) As String
        Dim field = dialog.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        Return If(field Is Nothing, "", CStr(field.GetValue(dialog)))
    End Function

    Private Function FindButton(dialog As Form, text As String) As Button
        Return All(dialog).OfType(Of Button)().First(Function(b) b.Text = text)
    End Function

    Private Sub Click(button As Button)
        button.BeginInvoke(New Action(AddressOf button.PerformClick))
    End Sub

    Private Function All(parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(All(c)))
    End Function
End Module
