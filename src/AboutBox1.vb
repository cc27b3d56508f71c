''' <summary>
''' The About box: the program's title, version and description from My.Application.Info.
''' </summary>
Public NotInheritable Class AboutBox1
    Inherits System.Windows.Forms.Form

    Friend WithEvents LabelProductName As New System.Windows.Forms.Label
    Friend WithEvents LabelVersion As New System.Windows.Forms.Label
    Friend WithEvents TextBoxDescription As New System.Windows.Forms.TextBox
    Friend WithEvents OKButton As New System.Windows.Forms.Button

    Public Sub New()
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.ClientSize = New System.Drawing.Size(360, 200)
        LabelProductName.SetBounds(12, 12, 336, 20)
        LabelVersion.SetBounds(12, 36, 336, 20)
        TextBoxDescription.SetBounds(12, 60, 336, 96)
        TextBoxDescription.Multiline = True
        TextBoxDescription.ReadOnly = True
        OKButton.SetBounds(273, 165, 75, 23)
        OKButton.Text = "&OK"
        OKButton.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.AcceptButton = OKButton
        Me.CancelButton = OKButton
        Me.Controls.AddRange(New System.Windows.Forms.Control() {LabelProductName, LabelVersion, TextBoxDescription, OKButton})
    End Sub

    Private Sub AboutBox1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = String.Format("About {0}", My.Application.Info.Title)
        LabelProductName.Text = My.Application.Info.ProductName
        LabelVersion.Text = String.Format("Version {0}", My.Application.Info.Version.ToString)
        TextBoxDescription.Text = My.Application.Info.Description
    End Sub

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        Me.Close()
    End Sub

End Class
