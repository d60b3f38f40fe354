' Drives the forms through the default instances that My.Forms hands out, as the program does.
Public Class FormTests
    ''' <summary>
    ''' Setting a default form to Nothing disposes it, and the next read creates a new instance.
    ''' </summary>
    Private ReadOnly Forms As MyProject.MyForms = MyProject.Forms

    Public Sub New()
        ' Fresh forms for each test, made on the thread that runs it.
        Forms.Form1 = Nothing
        Forms.LoginForm = Nothing
        Forms.PrefForm = Nothing
    End Sub

    <Fact>
    Public Sub LoginOkShowsTheUserAndCancelLeavesForm1AsItWas()
        Forms.Form1.Show()
        ' OK is clicked from inside the modal dialog that the Login button opens.
        Forms.Form1.BeginInvoke(Sub()
                                    Forms.LoginForm.UsernameTextBox.Text = "alice"
                                    Forms.LoginForm.OK.PerformClick()
                                End Sub)
        ' PerformClick runs btnLogin_Click synchronously, so the assertions below run after the
        ' dialog has closed.
        Forms.Form1.btnLogin.PerformClick()

        Assert.True(Forms.LoginForm.okClicked)
        Assert.True(Forms.Form1.Visible AndAlso Forms.Form1.Enabled)
        Assert.Equal("Signed in as alice", Forms.Form1.lblUser.Text)
        Dim lines As String = Forms.Form1.rtbMessages.Text
        Assert.EndsWith("alice signed in", lines.TrimEnd())

        Forms.Form1.BeginInvoke(Sub() Forms.LoginForm.Cancel.PerformClick())
        Forms.Form1.btnLogin.PerformClick()

        Assert.False(Forms.LoginForm.okClicked)
        Assert.True(Forms.Form1.Visible AndAlso Forms.Form1.Enabled)
        Assert.Equal("Signed in as alice", Forms.Form1.lblUser.Text)
        ' Cancel must leave the log text exactly as it was after the sign-in, with no new entry.
        Assert.Equal(lines, Forms.Form1.rtbMessages.Text)
    End Sub

    <Fact>
    Public Sub PreferencesOkSavesAndCopiesUpAndCancelDiscards()
        ' These values are saved before Form1 is shown because Form1 reads them in its Load, which
        ' Show triggers.
        MySettings.Default.DisplayTimeDefault = False
        MySettings.Default.PlainTextDefault = False
        MySettings.Default.DisplayMode = "Bubble View"
        MySettings.Default.Save()
        Forms.Form1.Show()
        ' Here LoginForm is shown modeless and OK is clicked directly, so no dialog loop is
        ' involved.
        Forms.LoginForm.Show()
        Forms.LoginForm.UsernameTextBox.Text = "bob"
        Forms.LoginForm.OK.PerformClick()
        Assert.EndsWith("bob signed in", Forms.Form1.rtbMessages.Lines(0))
        Assert.True(NameFont().Bold)
        ' Bubble View uses the 300-pixel width, not the working area's width.
        Assert.NotEqual(Screen.PrimaryScreen.WorkingArea.Width, Forms.Form1.Width)

        Forms.PrefForm.Show()
        Forms.PrefForm.chkDisplayTime.Checked = True
        Forms.PrefForm.chkPlainText.Checked = True
        Forms.PrefForm.DisplayModeBox.SelectedItem = "Bar View"
        Forms.PrefForm.btnOK.PerformClick()

        ' Reload reads the stored values again, so these checks pass only if OK saved the settings
        ' rather than just changing them in memory.
        MySettings.Default.Reload()
        Assert.True(MySettings.Default.DisplayTimeDefault)
        Assert.Equal("Bar View", MySettings.Default.DisplayMode)
        Assert.True(Forms.Form1.showtimes)
        ' A leading digit from the short time and a name no longer in bold show that the new flags
        ' reached Form1 and the log was redrawn.
        Assert.Matches("^\d.* bob signed in$", Forms.Form1.rtbMessages.Lines(0))
        Assert.False(NameFont().Bold)
        Assert.Equal(Screen.PrimaryScreen.WorkingArea.Width, Forms.Form1.Width)
        Assert.Equal(Screen.PrimaryScreen.WorkingArea.Right, Forms.Form1.Right)

        Forms.PrefForm.Show()
        Forms.PrefForm.chkDisplayTime.Checked = False
        Forms.PrefForm.btnCancel.PerformClick()

        ' No Reload is done here, so this checks the in-memory setting: Cancel must not copy the
        ' unchecked box into it.
        Assert.True(MySettings.Default.DisplayTimeDefault)
    End Sub

    Private Function NameFont() As System.Drawing.Font
        ' Only bob's sign-in is in the log, so selecting the name's three characters makes
        ' SelectionFont report the font that name was drawn in.
        Forms.Form1.rtbMessages.Select(Forms.Form1.rtbMessages.Text.IndexOf("bob"), 3)
        Return Forms.Form1.rtbMessages.SelectionFont
    End Function
End Class
