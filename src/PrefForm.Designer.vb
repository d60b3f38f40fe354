<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PrefForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PrefForm))
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.DisplayModeBox = New System.Windows.Forms.ComboBox
        Me.chkChangeIM = New System.Windows.Forms.CheckBox
        Me.chkPlainText = New System.Windows.Forms.CheckBox
        Me.chkBlinkIM = New System.Windows.Forms.CheckBox
        Me.chkAllowPop = New System.Windows.Forms.CheckBox
        Me.chkDisplayTime = New System.Windows.Forms.CheckBox
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(129, 135)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 10
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(48, 135)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 9
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(10, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(67, 13)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Preferences:"
        '
        'DisplayModeBox
        '
        Me.DisplayModeBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "DisplayMode", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.DisplayModeBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.DisplayModeBox.FormattingEnabled = True
        Me.DisplayModeBox.Items.AddRange(New Object() {"Bubble View", "Bar View"})
        Me.DisplayModeBox.Location = New System.Drawing.Point(63, 99)
        Me.DisplayModeBox.Name = "DisplayModeBox"
        Me.DisplayModeBox.Size = New System.Drawing.Size(121, 21)
        Me.DisplayModeBox.TabIndex = 15
        Me.DisplayModeBox.Text = My.MySettings.Default.DisplayMode
        '
        'chkChangeIM
        '
        Me.chkChangeIM.AutoSize = True
        Me.chkChangeIM.Checked = My.MySettings.Default.ChangeIMDefault
        Me.chkChangeIM.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkChangeIM.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "ChangeIMDefault", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.chkChangeIM.Location = New System.Drawing.Point(136, 30)
        Me.chkChangeIM.Name = "chkChangeIM"
        Me.chkChangeIM.Size = New System.Drawing.Size(90, 17)
        Me.chkChangeIM.TabIndex = 14
        Me.chkChangeIM.Text = "Change to IM"
        Me.chkChangeIM.UseVisualStyleBackColor = True
        '
        'chkPlainText
        '
        Me.chkPlainText.AutoSize = True
        Me.chkPlainText.Checked = My.MySettings.Default.PlainTextDefault
        Me.chkPlainText.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "PlainTextDefault", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.chkPlainText.Location = New System.Drawing.Point(136, 53)
        Me.chkPlainText.Name = "chkPlainText"
        Me.chkPlainText.Size = New System.Drawing.Size(73, 17)
        Me.chkPlainText.TabIndex = 13
        Me.chkPlainText.Text = "Plain Text"
        Me.chkPlainText.UseVisualStyleBackColor = True
        '
        'chkBlinkIM
        '
        Me.chkBlinkIM.AutoSize = True
        Me.chkBlinkIM.Checked = My.MySettings.Default.BlinkOnDefault
        Me.chkBlinkIM.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkBlinkIM.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "BlinkOnDefault", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.chkBlinkIM.Location = New System.Drawing.Point(51, 53)
        Me.chkBlinkIM.Name = "chkBlinkIM"
        Me.chkBlinkIM.Size = New System.Drawing.Size(79, 17)
        Me.chkBlinkIM.TabIndex = 12
        Me.chkBlinkIM.Text = "Blink on IM"
        Me.chkBlinkIM.UseVisualStyleBackColor = True
        '
        'chkAllowPop
        '
        Me.chkAllowPop.AutoSize = True
        Me.chkAllowPop.Checked = My.MySettings.Default.AllowPopDefault
        Me.chkAllowPop.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAllowPop.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "AllowPopDefault", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.chkAllowPop.Location = New System.Drawing.Point(51, 31)
        Me.chkAllowPop.Name = "chkAllowPop"
        Me.chkAllowPop.Size = New System.Drawing.Size(85, 17)
        Me.chkAllowPop.TabIndex = 11
        Me.chkAllowPop.Text = "Allow Popup"
        Me.chkAllowPop.UseVisualStyleBackColor = True
        '
        'chkDisplayTime
        '
        Me.chkDisplayTime.AutoSize = True
        Me.chkDisplayTime.Checked = My.MySettings.Default.DisplayTimeDefault
        Me.chkDisplayTime.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "DisplayTimeDefault", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.chkDisplayTime.Location = New System.Drawing.Point(60, 75)
        Me.chkDisplayTime.Name = "chkDisplayTime"
        Me.chkDisplayTime.Size = New System.Drawing.Size(132, 17)
        Me.chkDisplayTime.TabIndex = 16
        Me.chkDisplayTime.Text = "Display Message Time"
        Me.chkDisplayTime.UseVisualStyleBackColor = True
        '
        'PrefForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(244, 172)
        Me.Controls.Add(Me.chkDisplayTime)
        Me.Controls.Add(Me.DisplayModeBox)
        Me.Controls.Add(Me.chkChangeIM)
        Me.Controls.Add(Me.chkPlainText)
        Me.Controls.Add(Me.chkBlinkIM)
        Me.Controls.Add(Me.chkAllowPop)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "PrefForm"
        Me.ShowInTaskbar = False
        Me.Text = "Preferences"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents chkBlinkIM As System.Windows.Forms.CheckBox
    Friend WithEvents chkAllowPop As System.Windows.Forms.CheckBox
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chkPlainText As System.Windows.Forms.CheckBox
    Friend WithEvents chkChangeIM As System.Windows.Forms.CheckBox
    Friend WithEvents DisplayModeBox As System.Windows.Forms.ComboBox
    Friend WithEvents chkDisplayTime As System.Windows.Forms.CheckBox

End Class
