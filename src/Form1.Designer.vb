<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm稿件檢查器
    Inherits System.Windows.Forms.Form

    'Form 覆寫 Dispose 以清除元件清單。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    '注意: 以下為 Windows Form 設計工具所需的程序
    '可以使用 Windows Form 設計工具進行修改。
    '請不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm稿件檢查器))
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Comb_CorelVer = New System.Windows.Forms.ComboBox
        Me.Button4 = New System.Windows.Forms.Button
        Me.VialueRadioBitton3 = New ValueButtonLib.VialueRadioBitton
        Me.VialueRadioBitton2 = New ValueButtonLib.VialueRadioBitton
        Me.VialueRadioBitton1 = New ValueButtonLib.VialueRadioBitton
        Me.ValueLabel11 = New ValueButtonLib.ValueLabel1
        Me.Check_OverPrintOutLine = New ValueButtonLib.ValueCheckBox
        Me.Check_OverPrintFill = New ValueButtonLib.ValueCheckBox
        Me.Check_RGB_Bitmap = New ValueButtonLib.ValueCheckBox
        Me.Check_OutlineToCMYK = New ValueButtonLib.ValueCheckBox
        Me.Check_FillToCMYK = New ValueButtonLib.ValueCheckBox
        Me.Check_TextToCmyk = New ValueButtonLib.ValueCheckBox
        Me.SuspendLayout()
        '
        'Button2
        '
        Me.Button2.AccessibleDescription = Nothing
        Me.Button2.AccessibleName = Nothing
        resources.ApplyResources(Me.Button2, "Button2")
        Me.Button2.BackgroundImage = Nothing
        Me.Button2.Font = Nothing
        Me.Button2.Name = "Button2"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.AccessibleDescription = Nothing
        Me.Button3.AccessibleName = Nothing
        resources.ApplyResources(Me.Button3, "Button3")
        Me.Button3.BackgroundImage = Nothing
        Me.Button3.Font = Nothing
        Me.Button3.Name = "Button3"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Comb_CorelVer
        '
        Me.Comb_CorelVer.AccessibleDescription = Nothing
        Me.Comb_CorelVer.AccessibleName = Nothing
        resources.ApplyResources(Me.Comb_CorelVer, "Comb_CorelVer")
        Me.Comb_CorelVer.BackgroundImage = Nothing
        Me.Comb_CorelVer.FormattingEnabled = True
        Me.Comb_CorelVer.Items.AddRange(New Object() {resources.GetString("Comb_CorelVer.Items"), resources.GetString("Comb_CorelVer.Items1"), resources.GetString("Comb_CorelVer.Items2")})
        Me.Comb_CorelVer.Name = "Comb_CorelVer"
        '
        'Button4
        '
        Me.Button4.AccessibleDescription = Nothing
        Me.Button4.AccessibleName = Nothing
        resources.ApplyResources(Me.Button4, "Button4")
        Me.Button4.BackgroundImage = Nothing
        Me.Button4.Font = Nothing
        Me.Button4.Name = "Button4"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'VialueRadioBitton3
        '
        Me.VialueRadioBitton3.AccessibleDescription = Nothing
        Me.VialueRadioBitton3.AccessibleName = Nothing
        resources.ApplyResources(Me.VialueRadioBitton3, "VialueRadioBitton3")
        Me.VialueRadioBitton3.BackColor = System.Drawing.Color.Transparent
        Me.VialueRadioBitton3.BackgroundImage = Nothing
        Me.VialueRadioBitton3.Font = Nothing
        Me.VialueRadioBitton3.ForeColor = System.Drawing.Color.White
        Me.VialueRadioBitton3.Name = "VialueRadioBitton3"
        Me.VialueRadioBitton3.UseVisualStyleBackColor = True
        '
        'VialueRadioBitton2
        '
        Me.VialueRadioBitton2.AccessibleDescription = Nothing
        Me.VialueRadioBitton2.AccessibleName = Nothing
        resources.ApplyResources(Me.VialueRadioBitton2, "VialueRadioBitton2")
        Me.VialueRadioBitton2.BackColor = System.Drawing.Color.Transparent
        Me.VialueRadioBitton2.BackgroundImage = Nothing
        Me.VialueRadioBitton2.Font = Nothing
        Me.VialueRadioBitton2.ForeColor = System.Drawing.Color.White
        Me.VialueRadioBitton2.Name = "VialueRadioBitton2"
        Me.VialueRadioBitton2.UseVisualStyleBackColor = True
        '
        'VialueRadioBitton1
        '
        Me.VialueRadioBitton1.AccessibleDescription = Nothing
        Me.VialueRadioBitton1.AccessibleName = Nothing
        resources.ApplyResources(Me.VialueRadioBitton1, "VialueRadioBitton1")
        Me.VialueRadioBitton1.BackColor = System.Drawing.Color.Transparent
        Me.VialueRadioBitton1.BackgroundImage = Nothing
        Me.VialueRadioBitton1.Checked = True
        Me.VialueRadioBitton1.Font = Nothing
        Me.VialueRadioBitton1.ForeColor = System.Drawing.Color.White
        Me.VialueRadioBitton1.Name = "VialueRadioBitton1"
        Me.VialueRadioBitton1.TabStop = True
        Me.VialueRadioBitton1.UseVisualStyleBackColor = True
        '
        'ValueLabel11
        '
        Me.ValueLabel11.AccessibleDescription = Nothing
        Me.ValueLabel11.AccessibleName = Nothing
        resources.ApplyResources(Me.ValueLabel11, "ValueLabel11")
        Me.ValueLabel11.BackColor = System.Drawing.Color.Transparent
        Me.ValueLabel11.Font = Nothing
        Me.ValueLabel11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ValueLabel11.Name = "ValueLabel11"
        '
        'Check_OverPrintOutLine
        '
        Me.Check_OverPrintOutLine.AccessibleDescription = Nothing
        Me.Check_OverPrintOutLine.AccessibleName = Nothing
        resources.ApplyResources(Me.Check_OverPrintOutLine, "Check_OverPrintOutLine")
        Me.Check_OverPrintOutLine.BackColor = System.Drawing.Color.Transparent
        Me.Check_OverPrintOutLine.BackgroundImage = Nothing
        Me.Check_OverPrintOutLine.Checked = True
        Me.Check_OverPrintOutLine.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_OverPrintOutLine.Font = Nothing
        Me.Check_OverPrintOutLine.ForeColor = System.Drawing.Color.White
        Me.Check_OverPrintOutLine.Name = "Check_OverPrintOutLine"
        Me.Check_OverPrintOutLine.UseVisualStyleBackColor = True
        '
        'Check_OverPrintFill
        '
        Me.Check_OverPrintFill.AccessibleDescription = Nothing
        Me.Check_OverPrintFill.AccessibleName = Nothing
        resources.ApplyResources(Me.Check_OverPrintFill, "Check_OverPrintFill")
        Me.Check_OverPrintFill.BackColor = System.Drawing.Color.Transparent
        Me.Check_OverPrintFill.BackgroundImage = Nothing
        Me.Check_OverPrintFill.Checked = True
        Me.Check_OverPrintFill.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_OverPrintFill.Font = Nothing
        Me.Check_OverPrintFill.ForeColor = System.Drawing.Color.White
        Me.Check_OverPrintFill.Name = "Check_OverPrintFill"
        Me.Check_OverPrintFill.UseVisualStyleBackColor = True
        '
        'Check_RGB_Bitmap
        '
        Me.Check_RGB_Bitmap.AccessibleDescription = Nothing
        Me.Check_RGB_Bitmap.AccessibleName = Nothing
        resources.ApplyResources(Me.Check_RGB_Bitmap, "Check_RGB_Bitmap")
        Me.Check_RGB_Bitmap.BackColor = System.Drawing.Color.Transparent
        Me.Check_RGB_Bitmap.BackgroundImage = Nothing
        Me.Check_RGB_Bitmap.Checked = True
        Me.Check_RGB_Bitmap.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_RGB_Bitmap.Font = Nothing
        Me.Check_RGB_Bitmap.ForeColor = System.Drawing.Color.White
        Me.Check_RGB_Bitmap.Name = "Check_RGB_Bitmap"
        Me.Check_RGB_Bitmap.UseVisualStyleBackColor = True
        '
        'Check_OutlineToCMYK
        '
        Me.Check_OutlineToCMYK.AccessibleDescription = Nothing
        Me.Check_OutlineToCMYK.AccessibleName = Nothing
        resources.ApplyResources(Me.Check_OutlineToCMYK, "Check_OutlineToCMYK")
        Me.Check_OutlineToCMYK.BackColor = System.Drawing.Color.Transparent
        Me.Check_OutlineToCMYK.BackgroundImage = Nothing
        Me.Check_OutlineToCMYK.Checked = True
        Me.Check_OutlineToCMYK.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_OutlineToCMYK.Font = Nothing
        Me.Check_OutlineToCMYK.ForeColor = System.Drawing.Color.White
        Me.Check_OutlineToCMYK.Name = "Check_OutlineToCMYK"
        Me.Check_OutlineToCMYK.UseVisualStyleBackColor = True
        '
        'Check_FillToCMYK
        '
        Me.Check_FillToCMYK.AccessibleDescription = Nothing
        Me.Check_FillToCMYK.AccessibleName = Nothing
        resources.ApplyResources(Me.Check_FillToCMYK, "Check_FillToCMYK")
        Me.Check_FillToCMYK.BackColor = System.Drawing.Color.Transparent
        Me.Check_FillToCMYK.BackgroundImage = Nothing
        Me.Check_FillToCMYK.Checked = True
        Me.Check_FillToCMYK.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_FillToCMYK.Font = Nothing
        Me.Check_FillToCMYK.ForeColor = System.Drawing.Color.White
        Me.Check_FillToCMYK.Name = "Check_FillToCMYK"
        Me.Check_FillToCMYK.UseVisualStyleBackColor = True
        '
        'Check_TextToCmyk
        '
        Me.Check_TextToCmyk.AccessibleDescription = Nothing
        Me.Check_TextToCmyk.AccessibleName = Nothing
        resources.ApplyResources(Me.Check_TextToCmyk, "Check_TextToCmyk")
        Me.Check_TextToCmyk.BackColor = System.Drawing.Color.Transparent
        Me.Check_TextToCmyk.BackgroundImage = Nothing
        Me.Check_TextToCmyk.Checked = True
        Me.Check_TextToCmyk.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_TextToCmyk.Font = Nothing
        Me.Check_TextToCmyk.ForeColor = System.Drawing.Color.White
        Me.Check_TextToCmyk.Name = "Check_TextToCmyk"
        Me.Check_TextToCmyk.UseVisualStyleBackColor = True
        '
        'frm稿件檢查器
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Controls.Add(Me.VialueRadioBitton3)
        Me.Controls.Add(Me.VialueRadioBitton2)
        Me.Controls.Add(Me.VialueRadioBitton1)
        Me.Controls.Add(Me.ValueLabel11)
        Me.Controls.Add(Me.Check_OverPrintOutLine)
        Me.Controls.Add(Me.Check_OverPrintFill)
        Me.Controls.Add(Me.Check_RGB_Bitmap)
        Me.Controls.Add(Me.Check_OutlineToCMYK)
        Me.Controls.Add(Me.Check_FillToCMYK)
        Me.Controls.Add(Me.Check_TextToCmyk)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Comb_CorelVer)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Font = Nothing
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.Name = "frm稿件檢查器"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Comb_CorelVer As System.Windows.Forms.ComboBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Check_TextToCmyk As ValueButtonLib.ValueCheckBox
    Friend WithEvents Check_FillToCMYK As ValueButtonLib.ValueCheckBox
    Friend WithEvents Check_OutlineToCMYK As ValueButtonLib.ValueCheckBox
    Friend WithEvents Check_RGB_Bitmap As ValueButtonLib.ValueCheckBox
    Friend WithEvents Check_OverPrintFill As ValueButtonLib.ValueCheckBox
    Friend WithEvents Check_OverPrintOutLine As ValueButtonLib.ValueCheckBox
    Friend WithEvents ValueLabel11 As ValueButtonLib.ValueLabel1
    Friend WithEvents VialueRadioBitton1 As ValueButtonLib.VialueRadioBitton
    Friend WithEvents VialueRadioBitton2 As ValueButtonLib.VialueRadioBitton
    Friend WithEvents VialueRadioBitton3 As ValueButtonLib.VialueRadioBitton

End Class
