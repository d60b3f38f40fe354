''' <summary>
''' Shows who is signed in and a log of timestamped events, using display flags copied from
''' My.Settings on Load. Every event is kept in the messages list, and updateForm rebuilds the label
''' and the whole rich text box from that list. A change to a public flag or to the log therefore
''' appears only after updateForm runs again. setupForm places the window using its current Height.
''' </summary>
Public Class Form1
    Public canPopup As Boolean
    Public blinkMessage As Boolean
    Public usePlainText As Boolean
    Public changeOnNew As Boolean
    Public showtimes As Boolean

    Const bubbleWidth As Integer = 300
    Dim userName As String
    ''' <summary>
    ''' Each entry holds the time, the user name and the event text. Entries are only ever appended,
    ''' so every redraw replays the full history.
    ''' </summary>
    Dim messages As New List(Of Tuple(Of Date, String, String))

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        canPopup = My.Settings.AllowPopDefault
        blinkMessage = My.Settings.BlinkOnDefault
        usePlainText = My.Settings.PlainTextDefault
        changeOnNew = My.Settings.ChangeIMDefault
        showtimes = My.Settings.DisplayTimeDefault
        setupForm()
        updateForm()
    End Sub

    Public Sub HideMe()
        Me.Hide()
    End Sub

    Public Sub updateLogin()
        userName = LoginForm.UsernameTextBox.Text
        ' A second sign-in adds another line under the new name and leaves the earlier lines in
        ' place.
        messages.Add(Tuple.Create(Now, userName, "signed in"))
        Me.Show()
        updateForm()
    End Sub

    Public Sub setupForm()
        ' "Bar View" spans the working area; either view sits flush in its bottom-right corner.
        Dim area As Rectangle = Screen.PrimaryScreen.WorkingArea
        If My.Settings.DisplayMode = "Bar View" Then
            Me.Width = area.Width
        Else
            Me.Width = bubbleWidth
        End If
        Me.Location = New Point(area.Right - Me.Width, area.Bottom - Me.Height)
    End Sub

    Public Sub updateForm()
        If String.IsNullOrEmpty(userName) Then
            lblUser.Text = "Not signed in"
        Else
            lblUser.Text = "Signed in as " & userName
        End If

        rtbMessages.Clear()
        For Each message As Tuple(Of Date, String, String) In messages
            If showtimes Then rtbMessages.AppendText(message.Item1.ToShortTimeString() & " ")
            ' Setting SelectionFont at the caret before AppendText makes the appended name bold,
            ' and the reset below keeps the event text in the normal font.
            If Not usePlainText Then rtbMessages.SelectionFont = New Font(rtbMessages.Font, FontStyle.Bold)
            rtbMessages.AppendText(message.Item2)
            rtbMessages.SelectionFont = rtbMessages.Font
            rtbMessages.AppendText(" " & message.Item3 & vbNewLine)
        Next
    End Sub

    Private Sub btnLogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLogin.Click
        LoginForm.ShowDialog()
        ' Mono re-enables this form only when a dialog closes, and LoginForm's OK hides it.
        Me.Enabled = True
        ' LoginForm's Load hid this form; OK shows it again through updateLogin.
        If Not LoginForm.okClicked Then Me.Show()
    End Sub

    Private Sub btnPrefs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrefs.Click
        ' Show, unlike ShowDialog, returns at once and leaves this form usable while preferences
        ' are open.
        PrefForm.Show()
    End Sub
End Class
