''' <summary>
''' The About box: the title, version, copyright, company and description from
''' My.Application.Info, and an OK button that closes it.
''' </summary>
Public Class AboutBox1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents is what lets the Handles clause on OKButton_Click attach to the button.
    ''' </summary>
    Friend WithEvents infoLabel As New Label
    Friend WithEvents OKButton As New Button

    Public Sub New()
        With My.Application.Info
            Me.Text = "About " & .Title
            infoLabel.Text = .Title & vbCrLf & "Version " & .Version.ToString & vbCrLf & .Copyright & vbCrLf & .CompanyName & vbCrLf & vbCrLf & .Description
        End With
        infoLabel.SetBounds(12, 12, 300, 110)
        OKButton.Text = "OK"
        ' On a form shown with ShowDialog, a button with DialogResult set closes the form on a
        ' click without any handler.
        OKButton.DialogResult = DialogResult.OK
        ' The button's right edge, 237 + 75 = 312, lines up with the label's, 12 + 300, leaving a
        ' 12-pixel margin inside the 324-wide client area.
        OKButton.SetBounds(237, 130, 75, 23)
        Me.ClientSize = New Size(324, 165)
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = FormStartPosition.CenterParent
        ' AcceptButton makes Enter press OK.
        Me.AcceptButton = OKButton
        Me.Controls.AddRange(New Control() {infoLabel, OKButton})
    End Sub

    Private Sub OKButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OKButton.Click
        Me.Close()
    End Sub
End Class
