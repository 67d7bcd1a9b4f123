<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Tests here and in CheckTests share CorelVer, the document variable and Application.OpenForms,
''' which is why the assembly turns off parallel runs.
''' </summary>
Public Class FormTests

    <Fact>
    Public Sub PickingAVersionSetsItsProgIdAndOtherTextLeavesIt()
        Using form As New frm稿件檢查器
            form.Show()
            Dim combo As ComboBox = form.Controls("Comb_CorelVer")
            combo.SelectedIndex = 0
            Assert.Equal("CorelDRAW.Application.12", CorelVer)
            combo.SelectedIndex = 2
            Assert.Equal("CorelDRAW.Application.14", CorelVer)
            combo.SelectedIndex = 1
            Assert.Equal("CorelDRAW.Application.13", CorelVer)
            ' An item with no known version leaves CorelVer at its last value, the .13 ProgId set
            ' just before.
            combo.Items.Add("CorelDraw 9")
            combo.SelectedIndex = 3
            Assert.Equal("CorelDRAW.Application.13", CorelVer)
        End Using
    End Sub

    <Fact>
    Public Sub AChoiceSavedOnClosingComesBackOnLoad()
        ' Reload reads back what was saved, as the next start does. Two choices in turn, so that a
        ' choice saved by an earlier run cannot pass for either.
        Dim settings As Object = GetType(frm稿件檢查器).Assembly.GetType("DrawInspect.My.MySettings").GetProperty("Default").GetValue(Nothing)
        For Each choice In {"CorelDraw X4", "CorelDraw 12"}
            Dim form As New frm稿件檢查器
            form.Show()
            form.Controls("Comb_CorelVer").Text = choice
            ' Closing, not picking, is what stores the choice, so it must come before Reload.
            form.Close()
            settings.Reload()
            Using reopened As New frm稿件檢查器
                reopened.Show()
                Assert.Equal(choice, reopened.Controls("Comb_CorelVer").Text)
            End Using
        Next
    End Sub

    <Fact>
    Public Sub AboutOpensTheAboutBox()
        Using form As New frm稿件檢查器
            form.Show()
            CType(form.Controls("Button4"), Button).PerformClick()
            ' The click returns with the about box still open, so it can be found among the open
            ' forms; Single also requires that exactly one is open.
            Dim about = Application.OpenForms.OfType(Of AboutBox1)().Single()
            Assert.True(about.Visible)
            about.Close()
        End Using
    End Sub

    <Fact>
    Public Sub ExitAnsweredNoLeavesTheWindowOpen()
        ' The answerer must exist before the click, and answering No to the exit question keeps
        ' the window shown.
        Using form As New frm稿件檢查器, boxes As New MessageBoxes(DialogResult.No)
            form.Show()
            CType(form.Controls("Button3"), Button).PerformClick()
            Assert.Equal({"確定要離開？"}, boxes.Texts)
            Assert.True(form.Visible)
        End Using
    End Sub
End Class
