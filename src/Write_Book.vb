' Partial Windows Forms class holding the controls and state of a form for writing a book page by
' page, with the designer-generated part kept separately. Its buttons cover adding and removing
' images, moving between pages, adding a page, saving and refreshing, and its fourteen labels line
' up with the fourteen lines each page holds. The page text lives in a two-dimensional string
' array, with a separate page counter starting at 1. Disposing the form also ends the whole
' application.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Write_Book
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents removeImage10 As System.Windows.Forms.Button
    Friend WithEvents addImage10 As System.Windows.Forms.Button
    Friend WithEvents removeImage8 As System.Windows.Forms.Button
    Friend WithEvents addImage8 As System.Windows.Forms.Button
    Friend WithEvents removeImage7 As System.Windows.Forms.Button
    Friend WithEvents addImage7 As System.Windows.Forms.Button
    Friend WithEvents helpImage1 As System.Windows.Forms.Button
    Friend WithEvents previewHelp As System.Windows.Forms.Button
    Friend WithEvents baseChange As System.Windows.Forms.Button
    Friend WithEvents Tutorial As System.Windows.Forms.Button
    Friend WithEvents prevPage As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents bookRefresh As System.Windows.Forms.Button
    Friend WithEvents bookSave As System.Windows.Forms.Button
    Friend WithEvents addPage As System.Windows.Forms.Button
    Friend WithEvents firstPage As System.Windows.Forms.Button
    Friend WithEvents lastPage As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Instructions As System.Windows.Forms.Button
    ''' <summary>
    ''' There are fourteen of these labels, numbered 01 to 14, one for each line index 0 to 13 of a
    ''' page in bookArray.
    ''' </summary>
    Friend WithEvents lineLength14 As System.Windows.Forms.Label
    Friend WithEvents lineLength13 As System.Windows.Forms.Label
    Friend WithEvents lineLength12 As System.Windows.Forms.Label
    Friend WithEvents lineLength11 As System.Windows.Forms.Label
    Friend WithEvents lineLength10 As System.Windows.Forms.Label
    Friend WithEvents lineLength09 As System.Windows.Forms.Label
    Friend WithEvents lineLength08 As System.Windows.Forms.Label
    Friend WithEvents lineLength07 As System.Windows.Forms.Label
    Friend WithEvents lineLength06 As System.Windows.Forms.Label
    Friend WithEvents lineLength05 As System.Windows.Forms.Label
    Friend WithEvents lineLength04 As System.Windows.Forms.Label
    Friend WithEvents lineLength03 As System.Windows.Forms.Label
    Friend WithEvents lineLength02 As System.Windows.Forms.Label
    Friend WithEvents lineLength01 As System.Windows.Forms.Label

    Dim loadVal As Boolean = False
    Dim maxLength As Int32
    Dim theType As String
    ''' <summary>
    ''' Carriage return followed by line feed, the Windows line break.
    ''' </summary>
    Dim cr As String = Chr(13) & Chr(10)
    Dim picNum As Int32 = 0
    Dim maxWidth As Int32
    ''' <summary>
    ''' Built from the startup folder when the form instance is created, so the sound file must sit
    ''' in a sound subfolder beside the executable.
    ''' </summary>
    Dim playEOL As String = Application.StartupPath & "\sound\eol.wav"
    Dim oldPage As Int32 = 0
    ''' <summary>
    ''' Starts at 1 because row 0 of bookArray is not a page.
    ''' </summary>
    Dim myPage As Int32 = 1

    ''' <summary>
    ''' One row with five columns, indices 0 to 4.
    ''' </summary>
    Dim bookMain(0, 4) As String
    ''' <summary>
    ''' Rows 1 to 99 hold the pages, 14 lines each at indices 0 to 13. Row 100 stays empty, so the
    ''' scans for the first unwritten page end there when all 99 pages are stored.
    ''' </summary>
    Dim bookArray(100, 13) As String

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
        ' Runs on every Dispose call, whatever the disposing flag is, so closing this form shuts
        ' down the application and any other open forms.
        Application.Exit()
    End Sub

End Class
