''' <summary>
''' About dialog: the program's title and version, and an OK button that closes it.
''' </summary>
Public Class Form3
    Inherits System.Windows.Forms.Form

    Public Sub New()
        ' AutoSize lets the label grow to fit the title and version on two lines, starting at
        ' 16,16, above and left of the OK button at 176,80.
        Dim info As New Label With {.AutoSize = True, .Location = New Point(16, 16),
            .Text = My.Application.Info.Title & vbCrLf & "Version " & My.Application.Info.Version.ToString()}
        ' With DialogResult OK, a click closes the dialog when it is shown with ShowDialog, so the
        ' button needs no Click handler; AcceptButton lets Enter do the same.
        Dim ok As New Button With {.Text = "OK", .DialogResult = DialogResult.OK, .Location = New Point(176, 80)}
        Text = "About " & My.Application.Info.Title
        ClientSize = New Size(268, 116)
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        ShowInTaskbar = False
        StartPosition = FormStartPosition.CenterParent
        AcceptButton = ok
        Controls.Add(info)
        Controls.Add(ok)
    End Sub
End Class
