Imports System.Windows.Forms
Public Class LoginForm
    ''' <summary>
    ''' True after OK and False after Cancel; both handlers hide the form rather than close it, so
    ''' the flag stays readable afterwards.
    ''' </summary>
    Public okClicked As Boolean
    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        okClicked = True
        ' okClicked is set first, so it is already True while Form1.updateLogin runs.
        Form1.updateLogin()
        Me.Hide()

    End Sub
    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        ' Cancel only hides the form, with no call to Form1.
        okClicked = False
        Me.Hide()

    End Sub

    Private Sub LoginForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Overrides CenterParent: sits 10 px inside the primary working area's bottom-right corner.
        Me.Location = New Point((Screen.PrimaryScreen.WorkingArea.Right - Me.Width - 10), Screen.PrimaryScreen.WorkingArea.Bottom - Me.Height - 10)

        Form1.HideMe()

    End Sub
End Class
