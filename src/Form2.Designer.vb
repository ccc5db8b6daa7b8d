<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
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
    Friend WithEvents TextBoxTerms As System.Windows.Forms.TextBox
    Friend WithEvents AgreeButton As System.Windows.Forms.Button
    Friend WithEvents DeclineButton As System.Windows.Forms.Button

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TextBoxTerms = New System.Windows.Forms.TextBox
        Me.AgreeButton = New System.Windows.Forms.Button
        Me.DeclineButton = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'TextBoxTerms
        '
        Me.TextBoxTerms.Location = New System.Drawing.Point(12, 12)
        Me.TextBoxTerms.Multiline = True
        Me.TextBoxTerms.Name = "TextBoxTerms"
        Me.TextBoxTerms.ReadOnly = True
        Me.TextBoxTerms.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBoxTerms.Size = New System.Drawing.Size(390, 250)
        Me.TextBoxTerms.TabIndex = 2
        Me.TextBoxTerms.TabStop = False
        Me.TextBoxTerms.Text = "Terms of Use" & vbCrLf & vbCrLf & _
            "CD.DVD Viewer is free. You may use it and give copies of it to others at no charge." & vbCrLf & vbCrLf & _
            "It shows the drives of this computer and the folders and files on them. It changes no file itself; files and folders that you open are opened by the programs of your system." & vbCrLf & vbCrLf & _
            "While it runs it asks its web server for new versions and shows a small advertisement strip from that server." & vbCrLf & vbCrLf & _
            "CD.DVD Viewer is given as it is, without warranty of any kind. Its makers are not liable for any loss that comes from using it." & vbCrLf & vbCrLf & _
            "Click I Agree to accept these terms, or Decline to close the program."
        '
        'AgreeButton
        '
        Me.AgreeButton.Location = New System.Drawing.Point(246, 272)
        Me.AgreeButton.Name = "AgreeButton"
        Me.AgreeButton.Size = New System.Drawing.Size(75, 23)
        Me.AgreeButton.TabIndex = 0
        Me.AgreeButton.Text = "I Agree"
        '
        'DeclineButton
        '
        Me.DeclineButton.Location = New System.Drawing.Point(327, 272)
        Me.DeclineButton.Name = "DeclineButton"
        Me.DeclineButton.Size = New System.Drawing.Size(75, 23)
        Me.DeclineButton.TabIndex = 1
        Me.DeclineButton.Text = "Decline"
        '
        'Form2
        '
        Me.AcceptButton = Me.AgreeButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(414, 330)
        Me.ControlBox = False
        Me.Controls.Add(Me.TextBoxTerms)
        Me.Controls.Add(Me.AgreeButton)
        Me.Controls.Add(Me.DeclineButton)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form2"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CD.DVD Viewer - Terms of Use"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
