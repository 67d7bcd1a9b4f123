''' <summary>
''' Drives a running CorelDRAW instance through late-bound COM to find prepress problems in the open
''' document and, if asked, fix them. The version combo box chooses the COM ProgID held in CorelVer,
''' and its text is restored from and saved to My.Settings between runs. The check button runs 開始檢查,
''' which walks every page and, for each ticked checkbox, counts the matching shapes. Depending on
''' the radio button set, it then leaves those shapes as they are, asks about each one, or fixes
''' them without asking. A single message box at the end lists one total per ticked test.
''' </summary>
Public Class frm稿件檢查器

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Restores the version text saved by FormClosing; in this form CorelVer itself is assigned
        ' only by the SelectedIndexChanged handler below.
        Comb_CorelVer.Text = My.Settings.CorelVer
    End Sub

    ''' <summary>
    ''' Runs the full check on the UI thread.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        開始檢查()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        ' Closing needs a Yes; answering No leaves the form open.
        If MsgBox(My.Resources.確定要離開, MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Exit Sub
        End If
        Close()
    End Sub

    Private Sub Comb_CorelVer_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Comb_CorelVer.SelectedIndexChanged
        ' Maps the displayed name to the ProgID that CreateObject needs; for example "CorelDraw
        ' X4" gives CorelDRAW.Application.14. Text that matches no case leaves CorelVer unchanged.
        Select Case Comb_CorelVer.Text
            Case "CorelDraw 12"
                CorelVer = "CorelDRAW.Application.12"
            Case "CorelDraw X3"
                CorelVer = "CorelDRAW.Application.13"
            Case "CorelDraw X4"
                CorelVer = "CorelDRAW.Application.14"
        End Select
    End Sub

    Private Sub Form1_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Stores the display text, not the ProgID, so that Load can put it back into the combo
        ' box.
        My.Settings.CorelVer = Comb_CorelVer.Text
        My.Settings.Save()
    End Sub


    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' Show is modeless, so the checker form stays usable while the about box is open.
        AboutBox1.Show()
    End Sub
    Public Sub New()
        '設定語系
        If LanguageID <> "" Then
            ' The culture must be set before InitializeComponent so the form's localized resources
            ' and the My.Resources strings load in that language; an empty LanguageID keeps the
            ' system culture.
            System.Threading.Thread.CurrentThread.CurrentUICulture = New System.Globalization.CultureInfo(LanguageID)
        End If
        '這個呼叫是設計工具所必須的。
        InitializeComponent()

    End Sub


    '開始檢查
    Public Sub 開始檢查()
        ' Runs every checked test on every page and shows one total per checked test. A failure to
        ' reach CorelDRAW is reported with the version hint in the Catch.
        Try
        ' Every member used on CoreApp and its shapes is resolved at run time, so a wrong ProgID
        ' or a missing active document raises an exception that lands in the Catch below.
        Dim CoreApp = CreateObject(CorelVer)
        CoreApp.visible = True '讓Corel看的到
        Dim onePage, pages
        Dim oneshape As Object
        Dim reportMsg As String
        Dim fillToCMYKCount As Integer
        Dim OutlineToCmykCount As Integer
        Dim theTextnum As Integer
        Dim RGBBitmapNum As Integer
        Dim OverPrintFillcount As Integer
        Dim OverPrintOutLineCount As Integer
        Dim PageNum As Integer
        ' These are totals over all pages and count every match found, including shapes the user
        ' chose not to convert in ask mode.
        theTextnum = 0
        RGBBitmapNum = 0
        fillToCMYKCount = 0
        OutlineToCmykCount = 0
        OverPrintFillcount = 0
        OverPrintOutLineCount = 0
        PageNum = 0
        reportMsg = ""

            pages = CoreApp.ActiveDocument.Pages

            '取消所有選取
            Dim allshape As Object
            ' Clears selection only on the page that is active at the start, so the ToFitSelection
            ' zooms below are not widened by shapes the user had selected there.
            For Each allshape In CoreApp.ActivePage.Shapes
                If allshape.SELECTED = True Then allshape.SELECTED = False
            Next

            For Each onePage In pages
                PageNum = PageNum + 1

                ' Pages is indexed from 1. The counter is raised before use, so the first pass
                ' activates page 1. Every test below works on ActivePage, not on onePage.
                CoreApp.ActiveDocument.Pages(PageNum).Activate()


                If Check_TextToCmyk.Checked Then
                    Dim oneText As Object
                    ' Option 1 only counts, option 2 zooms to the shape and asks, and option 3
                    ' converts without asking; if none of the three is set, the text is only
                    ' counted.
                    For Each oneText In CoreApp.ActivePage.FindShapes(Type:=6)
                        theTextnum = theTextnum + 1
                        If VialueRadioBitton1.Checked = True Then
                        ElseIf VialueRadioBitton2.Checked = True Then
                            '將是塊設為顯示
                            oneText.selected = True
                            CoreApp.ActiveWindow.ActiveView.ToFitSelection()
                            If MsgBox(My.Resources.將美工文字轉換成曲線, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                                oneText.ConvertToCurves()
                            End If
                        ElseIf VialueRadioBitton3.Checked = True Then
                            oneText.ConvertToCurves()
                        End If
                        ' Deselecting after each shape keeps it out of the next ToFitSelection
                        ' zoom.
                        oneText.selected = False
                    Next

                End If
                '檢查RGB點陣圖
                If Check_RGB_Bitmap.Checked Then
                    For Each oneshape In CoreApp.ActivePage.Shapes
                        '恢復選取狀態

                        If oneshape.SELECTED = True Then
                            oneshape.SELECTED = False
                        End If
                        If oneshape.Type = 5 Then
                            ' A bitmap already in mode 5, the mode that ConvertTo(5) produces, is
                            ' skipped and not counted.
                            If oneshape.Bitmap.Mode = 5 Then
                                Continue For
                            End If
                            RGBBitmapNum = RGBBitmapNum + 1
                            If VialueRadioBitton1.Checked = True Then
                            ElseIf VialueRadioBitton2.Checked = True Then
                                '將是塊設為顯示
                                oneshape.selected = True
                                CoreApp.ActiveWindow.ActiveView.ToFitSelection()
                                If MsgBox(My.Resources.將非CMYK點陣圖轉為CMYK, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                                    oneshape.Bitmap.ConvertTo(5)
                                End If
                            Else
                                ' This branch runs whenever options 1 and 2 are both off, so here
                                ' and in the outline test a missing choice converts instead of
                                ' only counting.
                                oneshape.Bitmap.ConvertTo(5)
                            End If
                            oneshape.selected = False

                        End If
                    Next


                End If


                If Check_FillToCMYK.Checked Then
                    For Each oneshape In CoreApp.ActivePage.Shapes
                        ' Only fills of type 1 are examined; a uniform color of type 2 is treated
                        ' as already converted, and any other color type is counted. Example: a
                        ' page with one type-2 fill and two other uniform fills adds 2.
                        If oneshape.Fill.Type = 1 Then  '均勻色
                            If oneshape.Fill.UniformColor.Type = 2 Then
                                Continue For
                            End If
                            fillToCMYKCount = fillToCMYKCount + 1
                            If VialueRadioBitton1.Checked = True Then
                            ElseIf VialueRadioBitton2.Checked = True Then
                                '將是塊設為顯示
                                oneshape.selected = True
                                CoreApp.ActiveWindow.ActiveView.ToFitSelection()
                                If MsgBox(My.Resources.將非CMYK填色轉為CMYK, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                                    oneshape.Fill.UniformColor.ConvertToCMYK()
                                End If
                            ElseIf VialueRadioBitton3.Checked = True Then
                                oneshape.Fill.UniformColor.ConvertToCMYK()
                            End If
                            oneshape.selected = False

                        End If
                    Next
                End If


                '檢查外框色
                If Check_OutlineToCMYK.Checked Then
                    For Each oneshape In CoreApp.ActivePage.Shapes
                        ' Same rule as the fill test, applied to the outline color: type 1
                        ' outlines only, and color type 2 is skipped.
                        If oneshape.Outline.Type = 1 Then  '均勻色
                            If oneshape.Outline.Color.Type = 2 Then
                                Continue For
                            End If
                            OutlineToCmykCount = OutlineToCmykCount + 1
                            If VialueRadioBitton1.Checked = True Then
                            ElseIf VialueRadioBitton2.Checked = True Then
                                '將是塊設為顯示
                                oneshape.selected = True
                                CoreApp.ActiveWindow.ActiveView.ToFitSelection()
                                If MsgBox(My.Resources.將非CMYK外框色轉為為CMYK, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                                    oneshape.Outline.Color.ConvertToCMYK()
                                End If
                            Else
                                oneshape.Outline.Color.ConvertToCMYK()
                            End If
                            oneshape.selected = False

                        End If
                    Next
                End If


                If Check_OverPrintFill.Checked Then
                    For Each oneshape In CoreApp.ActivePage.Shapes
                        '取消疊印填色
                        If oneshape.Fill.Type = 1 AndAlso oneshape.OverprintFill Then
                            OverPrintFillcount = OverPrintFillcount + 1
                            If VialueRadioBitton1.Checked = True Then
                            ElseIf VialueRadioBitton2.Checked = True Then
                                '將是塊設為顯示
                                oneshape.selected = True
                                CoreApp.ActiveWindow.ActiveView.ToFitSelection()
                                If MsgBox(My.Resources.是否要取消疊印填色, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                                    If Not (oneshape Is Nothing) Then
                                        oneshape.OverprintFill = False
                                    End If
                                End If
                            Else
                                If Not (oneshape Is Nothing) Then
                                    oneshape.OverprintFill = False
                                End If
                            End If
                            oneshape.selected = False
                        End If

                    Next
                End If

                '檢查外框

                If Check_OverPrintOutLine.Checked Then
                    For Each oneshape In CoreApp.ActivePage.Shapes
                        '取消疊印外框
                        If oneshape.Outline.Type = 1 AndAlso oneshape.OverprintOutline = True Then
                            OverPrintOutLineCount = OverPrintOutLineCount + 1
                            If VialueRadioBitton1.Checked = True Then
                            ElseIf VialueRadioBitton2.Checked = True Then
                                '將是塊設為顯示
                                oneshape.selected = True
                                CoreApp.ActiveWindow.ActiveView.ToFitSelection()
                                If MsgBox(My.Resources.是否取消疊印外框, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                                    oneshape.OverprintOutline = False
                                End If
                            Else
                                oneshape.OverprintOutline = False
                            End If
                            oneshape.selected = False
                        End If

                    Next
                End If
            Next
            ' Each ticked test adds one line even when its total is 0, and an unticked test adds
            ' nothing, so with no test ticked the box is empty. Example: RGB fills counted as 3 on
            ' page 1 and 2 on page 2 give a fill line showing 5.
            If Check_TextToCmyk.Checked Then
                reportMsg = reportMsg & vbLf & vbCr & My.Resources.美工文字有 & " " & theTextnum & " " & My.Resources.項
            End If
            If Check_RGB_Bitmap.Checked Then
                reportMsg = reportMsg & vbLf & vbCr & My.Resources.RGB點陣圖有 & " " & RGBBitmapNum & " " & My.Resources.項
            End If
            If Check_FillToCMYK.Checked Then
                reportMsg = reportMsg & vbLf & vbCr & My.Resources.RGB填色有 & " " & fillToCMYKCount & " " & My.Resources.項
            End If
            If Check_OutlineToCMYK.Checked Then
                reportMsg = reportMsg & vbLf & vbCr & My.Resources.RGB外框有 & " " & OutlineToCmykCount & " " & My.Resources.項
            End If
            If Check_OverPrintFill.Checked Then
                reportMsg = reportMsg & vbLf & vbCr & My.Resources.套印填色有 & " " & OverPrintFillcount & " " & My.Resources.項
            End If
            If Check_OverPrintOutLine.Checked Then
                reportMsg = reportMsg & vbLf & vbCr & My.Resources.套印外框有 & " " & OverPrintOutLineCount & " " & My.Resources.項
            End If
            MsgBox(reportMsg)
            ' Returns the view to the full page height after the per-shape zooms; CorelDRAW stays
            ' open and visible, and only this COM reference is dropped.
            CoreApp.ActiveWindow.ActiveView.ToFitPageHeight()
            CoreApp = Nothing
        Catch myex As Exception
            ' Any error during the run, including failure to create the COM object, ends the check
            ' here; conversions already made remain in the document, and no totals are shown.
            MsgBox(myex.Message & vbLf & vbCr & My.Resources.確定所選擇CorelDraw版本正確)
        End Try

    End Sub

    ''' <summary>
    ''' Empty; the checkbox states are read only when 開始檢查 runs.
    ''' </summary>
    Private Sub Check_OutlineToCMYK_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check_OutlineToCMYK.CheckedChanged

    End Sub

    ''' <summary>
    ''' Empty, like the outline handler above; the state of Check_FillToCMYK matters only during a
    ''' check.
    ''' </summary>
    Private Sub Check_FillToCMYK_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check_FillToCMYK.CheckedChanged

    End Sub

End Class
