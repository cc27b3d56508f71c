''' <summary>
''' Shows the message lines stored in a loaded settings file.
''' </summary>
Public Class msgForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents setFileMsgTextBox As New System.Windows.Forms.TextBox

    Public Sub New()
        Me.Text = "Settings File Message"
        Me.ClientSize = New System.Drawing.Size(400, 240)
        setFileMsgTextBox.Multiline = True
        setFileMsgTextBox.ReadOnly = True
        setFileMsgTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        setFileMsgTextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Controls.Add(setFileMsgTextBox)
    End Sub

End Class
