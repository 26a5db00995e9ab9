''' <summary>
''' The start-up splash: a status text, a progress bar and the count of warnings found while the
''' settings load. It runs on its own thread, so UpdateProgress crosses to it.
''' </summary>
Public Class splashForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The size is fixed because AutoSize is off, so a long status text is cut at 300 pixels
    ''' instead of widening the label.
    ''' </summary>
    Friend WithEvents lblStatus As New Label With {.AutoSize = False, .Location = New Point(12, 84), .Size = New Size(300, 20), .ForeColor = Color.White}
    Friend WithEvents splsh_pb As New ProgressBar With {.Location = New Point(12, 108), .Size = New Size(376, 10)}
    ''' <summary>
    ''' The warning icon and its count label start hidden, and the count starts at "0".
    ''' </summary>
    Friend WithEvents splsh_pb_warning As New PictureBox With {.Location = New Point(340, 80), .Size = New Size(20, 20), .BackColor = Color.Orange, .Visible = False}
    Friend WithEvents lblnbrWarng As New Label With {.Location = New Point(362, 82), .Size = New Size(26, 20), .ForeColor = Color.Orange, .Text = "0", .Visible = False}
    Friend WithEvents lblTitle As New Label With {.Location = New Point(12, 20), .Size = New Size(376, 40), .ForeColor = Color.White, .Font = New Font("Segoe UI", 16.0!)}

    Public Sub New()
        FormBorderStyle = FormBorderStyle.None
        StartPosition = FormStartPosition.CenterScreen
        ClientSize = New Size(400, 130)
        BackColor = Color.FromArgb(49, 47, 52)
        ShowInTaskbar = False
        Text = "LANNOREL"
        lblTitle.Text = "Deployment Ium Kit"
        Controls.AddRange(New Control() {lblTitle, lblStatus, splsh_pb, splsh_pb_warning, lblnbrWarng})
    End Sub

    Public Sub UpdateProgress(text As String, percent As Integer)
        ' A call from another thread goes through Invoke, which runs the same method on the form's
        ' thread and blocks until it returns; on that thread InvokeRequired is False, so the call
        ' takes the direct path below.
        If InvokeRequired Then
            Invoke(New Action(Of String, Integer)(AddressOf UpdateProgress), text, percent)
            Return
        End If
        lblStatus.Text = text
        ' ProgressBar.Value throws outside Minimum..Maximum, which default to 0 and 100, so the
        ' percent is clamped first: 130 becomes 100 and -5 becomes 0.
        splsh_pb.Value = Math.Max(0, Math.Min(100, percent))
        ' Refresh repaints the label at once rather than waiting for the message queue to reach
        ' its paint.
        lblStatus.Refresh()
    End Sub
End Class
