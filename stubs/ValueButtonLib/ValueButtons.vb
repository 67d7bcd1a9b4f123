' Stand-in for the ValueButtonLib control library, which no registry serves: each control is the
' plain WinForms control it stands for, and nothing more.

Public Class ValueCheckBox
    Inherits System.Windows.Forms.CheckBox
End Class

Public Class VialueRadioBitton
    Inherits System.Windows.Forms.RadioButton
End Class

Public Class ValueLabel1
    Inherits System.Windows.Forms.Label
End Class
