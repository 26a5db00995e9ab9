''' <summary>
''' The update information the warnings panel opens: the running version and the link to the new one.
''' </summary>
Public Class mFormChangelog
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblChangelog As New Label With {.Dock = DockStyle.Fill, .Padding = New Padding(12)}
    Friend WithEvents btnOK As New Button With {.Dock = DockStyle.Bottom, .Text = "OK"}

    Public Sub New()
        Text = "Changelog"
        ClientSize = New Size(400, 160)
        StartPosition = FormStartPosition.CenterParent
        Controls.Add(lblChangelog)
        Controls.Add(btnOK)
        lblChangelog.Text = mForm.tCtrlSettings1About_lblVersionLANNOREL.Text & vbCrLf & vbCrLf & mForm.tCtrlSettings2Update_lblUpdate.Text
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        Close()
    End Sub
End Class
