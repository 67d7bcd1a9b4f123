''' <summary>
''' Answers the message boxes that a click opens, in turn, and keeps their texts. Mono's message
''' box keeps its text in the field msgbox_text.
''' </summary>
Friend Class MessageBoxes
    Implements IDisposable

    Public ReadOnly Texts As New List(Of String)
    Private ReadOnly answers As Queue(Of DialogResult)
    Private ReadOnly answered As New HashSet(Of Form)
    Private WithEvents timer As New Timer With {.Interval = 20, .Enabled = True}

    ''' <summary>Boxes past the given answers are answered OK.</summary>
    Public Sub New(ParamArray answers As DialogResult())
        Me.answers = New Queue(Of DialogResult)(answers)
    End Sub

    Private Sub Answer() Handles timer.Tick
        For Each box As Form In Application.OpenForms
            If box.GetType().Name = "MessageBoxForm" AndAlso box.Visible AndAlso answered.Add(box) Then
                Texts.Add(CStr(box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box)))
                box.DialogResult = If(answers.Count > 0, answers.Dequeue(), DialogResult.OK)
                Exit For
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        timer.Dispose()
    End Sub
End Class
