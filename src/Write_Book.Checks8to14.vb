Partial Public Class Write_Book
    Inherits System.Windows.Forms.Form

    '*************************************************************************************************************
    'checking to see if its an image file
    Sub Check_Line08()
        Dim charSequence As New Text.StringBuilder
        Dim picFile As String
        Dim myText As String = Line08.Text
        ' Text shorter than three characters is left alone, which also keeps the Chars(0),
        ' Chars(1) and Chars(2) reads below from running past the end of the string.
        If Not myText.Length() < 3 Then

            ' The first three characters are copied one by one, so the test below is an exact,
            ' case-sensitive match on the prefix; "Bi_x" is not treated as a picture.
            charSequence.Insert(charSequence.Length, myText.Chars(0))
            charSequence.Insert(charSequence.Length, myText.Chars(1))
            charSequence.Insert(charSequence.Length, myText.Chars(2))

            If charSequence.ToString = "bi_" Then
                ' The whole line text becomes the file name, so a line reading "bi_map" points to
                ' bookFolder/bookName/Graphics/Pictures/Books/bookName/bi_map.png, with the book
                ' name appearing twice in the path.
                picFile = Book_Create.bookFolder.Text & "/" & Book_Create.bookName.Text & "/Graphics/Pictures/Books/" & Book_Create.bookName.Text & "/" & Line08.Text & ".png"
                ' A "bi_" line with no matching file on disk is wiped rather than kept as text, so
                ' a stale picture reference disappears from the box.
                If IO.File.Exists(picFile) Then
                    ' The bitmap is opened only to read its height; GDI+ keeps the file locked
                    ' while the object lives, hence the Dispose once the height tests are done.
                    Dim myBitmap As New System.Drawing.Bitmap(picFile)
                    ' While the line holds a picture, it and its add button are read-only, and
                    ' only its remove button is usable.
                    removeImage8.Enabled = True
                    Line08.Enabled = False
                    addImage8.Enabled = False

                    ' Each 22 px step is one text line: a picture 50 px tall passes the 22 and 44
                    ' tests but not 66, so Line09 and Line10 are locked and Line11 stays free. The
                    ' ladder stops at Line14, so a taller picture never locks past the page's last
                    ' line.
                    If myBitmap.Height > 22 Then
                        Line09.Enabled = False
                        addImage9.Enabled = False
                        If myBitmap.Height > 44 Then
                            Line10.Enabled = False
                            addImage10.Enabled = False
                            If myBitmap.Height > 66 Then
                                Line11.Enabled = False
                                addImage11.Enabled = False
                                If myBitmap.Height > 88 Then
                                    Line12.Enabled = False
                                    addImage12.Enabled = False
                                    If myBitmap.Height > 110 Then
                                        Line13.Enabled = False
                                        addImage13.Enabled = False
                                        If myBitmap.Height > 132 Then
                                            Line14.Enabled = False
                                            addImage14.Enabled = False
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                    myBitmap.Dispose()
                Else
                    Line08.Text = ""
                End If
            End If
        End If
    End Sub

    Sub Check_Line09()
        Dim charSequence As New Text.StringBuilder
        Dim picFile As String
        Dim myText As String = Line09.Text
        If Not myText.Length() < 3 Then

            charSequence.Insert(charSequence.Length, myText.Chars(0))
            charSequence.Insert(charSequence.Length, myText.Chars(1))
            charSequence.Insert(charSequence.Length, myText.Chars(2))

            If charSequence.ToString = "bi_" Then
                picFile = Book_Create.bookFolder.Text & "/" & Book_Create.bookName.Text & "/Graphics/Pictures/Books/" & Book_Create.bookName.Text & "/" & Line09.Text & ".png"
                If IO.File.Exists(picFile) Then
                    Dim myBitmap As New System.Drawing.Bitmap(picFile)
                    removeImage9.Enabled = True
                    Line09.Enabled = False
                    addImage9.Enabled = False

                    ' This is the same 22 px ladder moved one line down, with one step fewer since
                    ' only five lines lie below. A 100 px picture here locks Line10 to Line13 and
                    ' leaves Line14 free, because 100 is not above 110.
                    If myBitmap.Height > 22 Then
                        Line10.Enabled = False
                        addImage10.Enabled = False
                        If myBitmap.Height > 44 Then
                            Line11.Enabled = False
                            addImage11.Enabled = False
                            If myBitmap.Height > 66 Then
                                Line12.Enabled = False
                                addImage12.Enabled = False
                                If myBitmap.Height > 88 Then
                                    Line13.Enabled = False
                                    addImage13.Enabled = False
                                    If myBitmap.Height > 110 Then
                                        Line14.Enabled = False
                                        addImage14.Enabled = False
                                    End If
                                End If
                            End If  '66
                        End If  '44
                    End If
                    myBitmap.Dispose()
                Else
                    Line09.Text = ""
                End If
            End If
        End If
    End Sub

    Sub Check_Line10()
        Dim charSequence As New Text.StringBuilder
        Dim picFile As String
        Dim myText As String = Line10.Text
        If Not myText.Length() < 3 Then

            charSequence.Insert(charSequence.Length, myText.Chars(0))
            charSequence.Insert(charSequence.Length, myText.Chars(1))
            charSequence.Insert(charSequence.Length, myText.Chars(2))

            If charSequence.ToString = "bi_" Then
                picFile = Book_Create.bookFolder.Text & "/" & Book_Create.bookName.Text & "/Graphics/Pictures/Books/" & Book_Create.bookName.Text & "/" & Line10.Text & ".png"
                If IO.File.Exists(picFile) Then
                    Dim myBitmap As New System.Drawing.Bitmap(picFile)
                    removeImage10.Enabled = True
                    Line10.Enabled = False
                    addImage10.Enabled = False

                    ' The ladder has four steps here; a picture has to be over 88 px before it
                    ' reaches Line14.
                    If myBitmap.Height > 22 Then
                        Line11.Enabled = False
                        addImage11.Enabled = False
                        If myBitmap.Height > 44 Then
                            Line12.Enabled = False
                            addImage12.Enabled = False
                            If myBitmap.Height > 66 Then
                                Line13.Enabled = False
                                addImage13.Enabled = False
                                If myBitmap.Height > 88 Then
                                    Line14.Enabled = False
                                    addImage14.Enabled = False
                                End If
                            End If  '66
                        End If  '44
                    End If  '22
                    myBitmap.Dispose()
                Else
                    Line10.Text = ""
                End If
            End If
        End If
    End Sub
    Sub Check_Line11()
        Dim charSequence As New Text.StringBuilder
        Dim picFile As String
        Dim myText As String = Line11.Text
        If Not myText.Length() < 3 Then

            charSequence.Insert(charSequence.Length, myText.Chars(0))
            charSequence.Insert(charSequence.Length, myText.Chars(1))
            charSequence.Insert(charSequence.Length, myText.Chars(2))

            If charSequence.ToString = "bi_" Then
                picFile = Book_Create.bookFolder.Text & "/" & Book_Create.bookName.Text & "/Graphics/Pictures/Books/" & Book_Create.bookName.Text & "/" & Line11.Text & ".png"
                If IO.File.Exists(picFile) Then
                    Dim myBitmap As New System.Drawing.Bitmap(picFile)
                    removeImage11.Enabled = True
                    Line11.Enabled = False
                    addImage11.Enabled = False

                    ' The ladder has three steps; a 70 px picture passes 22, 44 and 66, so Line12,
                    ' Line13 and Line14 are all locked.
                    If myBitmap.Height > 22 Then
                        Line12.Enabled = False
                        addImage12.Enabled = False
                        If myBitmap.Height > 44 Then
                            Line13.Enabled = False
                            addImage13.Enabled = False
                            If myBitmap.Height > 66 Then
                                Line14.Enabled = False
                                addImage14.Enabled = False
                            End If
                        End If  '44
                    End If  '22
                    myBitmap.Dispose()
                Else
                    Line11.Text = ""
                End If
            End If
        End If
    End Sub
    Sub Check_Line12()
        Dim charSequence As New Text.StringBuilder
        Dim picFile As String
        Dim myText As String = Line12.Text
        If Not myText.Length() < 3 Then

            charSequence.Insert(charSequence.Length, myText.Chars(0))
            charSequence.Insert(charSequence.Length, myText.Chars(1))
            charSequence.Insert(charSequence.Length, myText.Chars(2))

            If charSequence.ToString = "bi_" Then
                picFile = Book_Create.bookFolder.Text & "/" & Book_Create.bookName.Text & "/Graphics/Pictures/Books/" & Book_Create.bookName.Text & "/" & Line12.Text & ".png"
                If IO.File.Exists(picFile) Then
                    Dim myBitmap As New System.Drawing.Bitmap(picFile)
                    removeImage12.Enabled = True
                    Line12.Enabled = False
                    addImage12.Enabled = False

                    ' The ladder has two steps; a 30 px picture locks Line13 only, and one over 44
                    ' px also takes Line14.
                    If myBitmap.Height > 22 Then
                        Line13.Enabled = False
                        addImage13.Enabled = False
                        If myBitmap.Height > 44 Then
                            Line14.Enabled = False
                            addImage14.Enabled = False
                        End If  '44
                    End If  '22
                    myBitmap.Dispose()
                Else
                    Line12.Text = ""
                End If
            End If
        End If
    End Sub

    Sub Check_Line13()
        Dim charSequence As New Text.StringBuilder
        Dim picFile As String
        Dim myText As String = Line13.Text
        If Not myText.Length() < 3 Then

            charSequence.Insert(charSequence.Length, myText.Chars(0))
            charSequence.Insert(charSequence.Length, myText.Chars(1))
            charSequence.Insert(charSequence.Length, myText.Chars(2))

            If charSequence.ToString = "bi_" Then
                picFile = Book_Create.bookFolder.Text & "/" & Book_Create.bookName.Text & "/Graphics/Pictures/Books/" & Book_Create.bookName.Text & "/" & Line13.Text & ".png"
                If IO.File.Exists(picFile) Then
                    Dim myBitmap As New System.Drawing.Bitmap(picFile)
                    removeImage13.Enabled = True
                    Line13.Enabled = False
                    addImage13.Enabled = False

                    ' Any picture over 22 px takes Line14, the only line left beneath.
                    If myBitmap.Height > 22 Then
                        Line14.Enabled = False
                        addImage14.Enabled = False

                    End If  '22
                    myBitmap.Dispose()
                Else
                    Line13.Text = ""
                End If
            End If
        End If
    End Sub
    Sub Check_Line14()
        Dim charSequence As New Text.StringBuilder
        Dim picFile As String
        Dim myText As String = Line14.Text
        If Not myText.Length() < 3 Then

            charSequence.Insert(charSequence.Length, myText.Chars(0))
            charSequence.Insert(charSequence.Length, myText.Chars(1))
            charSequence.Insert(charSequence.Length, myText.Chars(2))

            If charSequence.ToString = "bi_" Then
                picFile = Book_Create.bookFolder.Text & "/" & Book_Create.bookName.Text & "/Graphics/Pictures/Books/" & Book_Create.bookName.Text & "/" & Line14.Text & ".png"
                If IO.File.Exists(picFile) Then
                    Dim myBitmap As New System.Drawing.Bitmap(picFile)
                    ' Line14 has no line below it, so whatever the picture's height, only this
                    ' line and its add button are locked.
                    removeImage14.Enabled = True
                    Line14.Enabled = False
                    addImage14.Enabled = False

                    myBitmap.Dispose()
                Else
                    Line14.Text = ""
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The height in px that a picture on line n may take: 22 for each line from n down to the
    ''' line before the first locked one below it, which belongs to another picture, or down to
    ''' Line14 when none is locked.
    ''' </summary>
    Function Free_Height(ByVal n As Int32) As Int32
        ' The walk starts at the line after n and stops at the first locked line. With Line13
        ' enabled and Line14 locked, n = 12 stops at k = 14 and returns (14 - 12) * 22 = 44. For n
        ' = 14 the loop never runs and the result is 22.
        Dim k As Int32 = n + 1
        ' Lines are found by name in GroupBox1.Controls, so each must sit directly in that group
        ' box under a two-digit name such as Line09. AndAlso ends the test once k passes 14,
        ' before any lookup of a Line15.
        Do While k <= 14 AndAlso GroupBox1.Controls("Line" & Format(k, "00")).Enabled
            k = k + 1
        Loop
        ' The 22 px per line matches the Check_Line thresholds. A 44 px picture on line n with two
        ' free lines fits, and Check_Line then locks just one line below it, since 44 is not above
        ' 44.
        Return (k - n) * 22
    End Function

    Sub Update_Buttons()

        ' The column index is the line number minus one, so column 0 fills Line01 and column 13
        ' fills Line14; myPage picks the row.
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

        ' An entry holding a single space is shown as an empty box rather than a box containing a
        ' space.
        If Line01.Text = " " Then Line01.Text = ""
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

        ' All locks are cleared first because Check_Line08 to Check_Line14 only disable lines and
        ' add buttons and only enable remove buttons. Without this reset, locks left from the
        ' previously shown page would carry over.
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

        ' Top-down order matters. A picture on an earlier line locks the lines under it before
        ' their own checks run, and Free_Height later relies on the Enabled flags left behind.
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



        ' This runs last, once every line's text and lock state for the page are in place.
        Set_Counters()


    End Sub
End Class
