''' <summary>
''' Preferences dialog, opened near the bottom-right corner, that either commits or discards
''' settings edits. OK saves My.Settings, pushes the checkbox states into Form1 and has Form1
''' refresh, while Cancel reverts.
''' </summary>
Public Class PrefForm
    Dim x_offset As Integer = 20
    Dim y_offset As Integer = 20
    Private Sub PrefForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Bottom-right of the primary working area, inset by the offsets.
        Me.Location = New Point(Screen.PrimaryScreen.WorkingArea.Right - Me.Width - x_offset, Screen.PrimaryScreen.WorkingArea.Bottom - Me.Height - y_offset)
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Save the user settings
        My.Settings.Save()

        ' Copy config UP
        Form1.canPopup = chkAllowPop.Checked
        Form1.blinkMessage = chkBlinkIM.Checked
        Form1.usePlainText = chkPlainText.Checked
        Form1.changeOnNew = chkChangeIM.Checked
        Form1.showtimes = chkDisplayTime.Checked
        ' Runs after all five flags are assigned, so both calls run with the complete new
        ' configuration.
        Form1.setupForm()
        Form1.updateForm()

        Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Reload discards unsaved edits, including any DisplayMode choice made through the combo
        ' box.
        My.Settings.Reload()

        Close()
    End Sub

    Private Sub DisplayModeBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DisplayModeBox.SelectedIndexChanged
        ' The change is held in memory at once but is persisted only when OK calls Save.
        My.Settings.DisplayMode = DisplayModeBox.Text
    End Sub

End Class
