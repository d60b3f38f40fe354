<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Me.lblUser = New System.Windows.Forms.Label
        Me.rtbMessages = New System.Windows.Forms.RichTextBox
        Me.btnLogin = New System.Windows.Forms.Button
        Me.btnPrefs = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lblUser
        '
        Me.lblUser.AutoSize = True
        Me.lblUser.Location = New System.Drawing.Point(10, 9)
        Me.lblUser.Name = "lblUser"
        Me.lblUser.Size = New System.Drawing.Size(75, 13)
        Me.lblUser.TabIndex = 0
        Me.lblUser.Text = "Not signed in"
        '
        'rtbMessages
        '
        Me.rtbMessages.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rtbMessages.Location = New System.Drawing.Point(12, 28)
        Me.rtbMessages.Name = "rtbMessages"
        Me.rtbMessages.ReadOnly = True
        Me.rtbMessages.Size = New System.Drawing.Size(260, 101)
        Me.rtbMessages.TabIndex = 1
        Me.rtbMessages.Text = ""
        '
        'btnLogin
        '
        Me.btnLogin.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnLogin.Location = New System.Drawing.Point(12, 135)
        Me.btnLogin.Name = "btnLogin"
        Me.btnLogin.Size = New System.Drawing.Size(75, 23)
        Me.btnLogin.TabIndex = 2
        Me.btnLogin.Text = "Login"
        Me.btnLogin.UseVisualStyleBackColor = True
        '
        'btnPrefs
        '
        Me.btnPrefs.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnPrefs.Location = New System.Drawing.Point(93, 135)
        Me.btnPrefs.Name = "btnPrefs"
        Me.btnPrefs.Size = New System.Drawing.Size(80, 23)
        Me.btnPrefs.TabIndex = 3
        Me.btnPrefs.Text = "Preferences"
        Me.btnPrefs.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 170)
        Me.Controls.Add(Me.btnPrefs)
        Me.Controls.Add(Me.btnLogin)
        Me.Controls.Add(Me.rtbMessages)
        Me.Controls.Add(Me.lblUser)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "NinjaMe"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblUser As System.Windows.Forms.Label
    Friend WithEvents rtbMessages As System.Windows.Forms.RichTextBox
    Friend WithEvents btnLogin As System.Windows.Forms.Button
    Friend WithEvents btnPrefs As System.Windows.Forms.Button

End Class
