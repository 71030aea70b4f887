''' <summary>
''' Instructions dialog whose OK button closes it with a DialogResult of OK, so a caller using
''' ShowDialog can tell the instructions were acknowledged.
''' </summary>
Public Class setupInst

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        'Ended SetUp Instructions
        Me.DialogResult = DialogResult.OK
        Me.Close()

    End Sub

    ''' <summary>
    ''' Looks for help.chm in the application's startup folder, so the file must sit beside the
    ''' executable.
    ''' </summary>
    Private Sub Tutorial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tutorial.Click
        'open help file
        Help.ShowHelp(Me, Application.StartupPath & "\help.chm")

    End Sub

    Private Sub setupInst_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
