''' <summary>
''' The about box that Button4 shows: the program's title and version, and an OK button.
''' </summary>
Public Class AboutBox1
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Dim info As Label = New Label
        Dim OKButton As Button = New Button
        info.Text = My.Application.Info.Title & vbCrLf & "Version " & My.Application.Info.Version.ToString()
        info.SetBounds(12, 12, 260, 40)
        OKButton.Text = "OK"
        OKButton.SetBounds(197, 60, 75, 25)
        AddHandler OKButton.Click, Sub() Me.Close()
        Me.Controls.Add(info)
        Me.Controls.Add(OKButton)
        Me.AcceptButton = OKButton
        Me.ClientSize = New Size(284, 97)
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.TopMost = True
        Me.Text = My.Application.Info.Title
    End Sub
End Class
