''' <summary>Start check (開始檢查) against the CorelDRAW stand-in, in each mode.</summary>
Public Class CheckTests

    ' page type filltype fillcolor outlinetype outlinecolor bitmapmode overprintfill overprintoutline
    Private Shared ReadOnly TwoPages As String() = {
        "1 6 1 2 0 0 0 0 0",
        "1 5 0 0 0 0 4 0 0",
        "1 3 1 5 1 5 0 1 1",
        "2 6 1 5 1 2 0 0 0",
        "2 5 0 0 0 0 5 0 0",
        "2 3 1 2 1 2 0 1 0"}

    ''' <summary>
    ''' Expected end-of-check message: the six counts in order, each after a break, so a test that
    ''' leaves a check out removes one break-and-line pair.
    ''' </summary>
    Private Shared Function Totals(text As Integer, bitmaps As Integer, fills As Integer, outlines As Integer, overprintFills As Integer, overprintOutlines As Integer) As String
        Dim br = vbLf & vbCr
        Return br & "美工文字有 " & text & " 項" & br & "RGB點陣圖有 " & bitmaps & " 項" & br & "RGB填色有 " & fills & " 項" &
            br & "RGB外框有 " & outlines & " 項" & br & "套印填色有 " & overprintFills & " 項" & br & "套印外框有 " & overprintOutlines & " 項"
    End Function

    ''' <summary>Opens the document in the stand-in, and the window with CorelDraw X4 picked.</summary>
    Private Shared Function Open(ParamArray shapes As String()) As frm稿件檢查器
        ' A new temp path makes Document.Open read the file anew, while checks within one test
        ' share that document and see each other's conversions.
        Dim path = IO.Path.GetTempFileName()
        IO.File.WriteAllLines(path, shapes)
        Environment.SetEnvironmentVariable("CORELDRAW_DOCUMENT", path)
        Dim form As New frm稿件檢查器
        form.Show()
        ' Picking the version by its text sets CorelVer before any check runs.
        form.Controls("Comb_CorelVer").Text = "CorelDraw X4"
        Return form
    End Function

    ''' <summary>Clicks Start check in the given mode; returns the texts of the message boxes.</summary>
    Private Shared Function Check(form As frm稿件檢查器, mode As String, ParamArray answers As DialogResult()) As List(Of String)
        CType(form.Controls(mode), RadioButton).Checked = True
        ' Created before the click, since the click returns only once its modal boxes close; the
        ' timer answers them meanwhile.
        Using boxes As New MessageBoxes(answers)
            CType(form.Controls("Button2"), Button).PerformClick()
            Return boxes.Texts
        End Using
    End Function

    <Fact>
    Public Sub OnlyCountGivesTheTotalsAndChangesNothing()
        Using form = Open(TwoPages)
            ' Traced from TwoPages: art text on both pages gives 2; the mode 4 bitmap gives 1 RGB
            ' bitmap; the fills with colour 5 give 2; only the page 1 curve's outline is non-CMYK,
            ' 1; overprinted fills 2, outlines 1.
            Assert.Equal({Totals(2, 1, 2, 1, 2, 1)}, Check(form, "VialueRadioBitton1"))
            Assert.Equal({Totals(2, 1, 2, 1, 2, 1)}, Check(form, "VialueRadioBitton1"))
        End Using
    End Sub

    <Fact>
    Public Sub ConvertAllLeavesNothingForTheNextCheck()
        Using form = Open(TwoPages)
            Assert.Equal({Totals(2, 1, 2, 1, 2, 1)}, Check(form, "VialueRadioBitton3"))
            ' Convert-all changes the shared document, so the following count finds nothing left.
            Assert.Equal({Totals(0, 0, 0, 0, 0, 0)}, Check(form, "VialueRadioBitton1"))
        End Using
    End Sub

    <Fact>
    Public Sub AskForEachConvertsWhatIsAnsweredYes()
        Using form = Open("1 3 1 5 0 0 0 0 0", "1 3 1 5 0 0 0 0 0")
            Dim texts = Check(form, "VialueRadioBitton2", DialogResult.Yes, DialogResult.No)
            ' Each curve asks once about its colour 5 fill, and the totals still count both; the
            ' next count finds only the one answered No.
            Assert.Equal({"將非CMYK填色轉為CMYK？", "將非CMYK填色轉為CMYK？", Totals(0, 0, 2, 0, 0, 0)}, texts)
            Assert.Equal({Totals(0, 0, 1, 0, 0, 0)}, Check(form, "VialueRadioBitton1"))
        End Using
    End Sub

    <Fact>
    Public Sub AnUncheckedTestIsLeftOut()
        Using form = Open(TwoPages)
            CType(form.Controls("Check_TextToCmyk"), CheckBox).Checked = False
            Dim totalsWithoutText = Totals(2, 1, 2, 1, 2, 1).Replace(vbLf & vbCr & "美工文字有 2 項", "")
            Assert.Equal({totalsWithoutText}, Check(form, "VialueRadioBitton1"))
        End Using
    End Sub

    <Fact>
    Public Sub NoOpenDocumentOrNoVersionGivesTheVersionHint()
        Using form = Open()
            ' Clearing the variable gives a null path, for which File.Exists is false, so
            ' ActiveDocument is Nothing, as with no open document.
            Environment.SetEnvironmentVariable("CORELDRAW_DOCUMENT", Nothing)
            Dim texts = Check(form, "VialueRadioBitton1")
            Assert.EndsWith(vbLf & vbCr & "請確定所選擇的CorelDraw版本正確。", texts.Single())
            ' No version picked yet, as on the first start.
            CorelVer = Nothing
            texts = Check(form, "VialueRadioBitton1")
            Assert.EndsWith(vbLf & vbCr & "請確定所選擇的CorelDraw版本正確。", texts.Single())
        End Using
    End Sub
End Class
