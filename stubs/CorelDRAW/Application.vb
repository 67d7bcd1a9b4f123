' Stand-in for CorelDRAW, a host program these machines lack. It has only the members that the
' check calls, and reads the open document from the text file that CORELDRAW_DOCUMENT names.

''' <summary>CorelDRAW 12, X3 and X4 share one implementation.</summary>
<System.Runtime.InteropServices.ProgId("CorelDRAW.Application.12")>
Public Class Application12
    Inherits Application
End Class

<System.Runtime.InteropServices.ProgId("CorelDRAW.Application.13")>
Public Class Application13
    Inherits Application
End Class

<System.Runtime.InteropServices.ProgId("CorelDRAW.Application.14")>
Public Class Application14
    Inherits Application
End Class

Public Class Application
    Public Property Visible As Boolean

    Public ReadOnly Property ActiveWindow As New Window

    ''' <summary>Nothing when no document is open.</summary>
    Public ReadOnly Property ActiveDocument As Document
        Get
            Return Document.Open(System.Environment.GetEnvironmentVariable("CORELDRAW_DOCUMENT"))
        End Get
    End Property

    Public ReadOnly Property ActivePage As Page
        Get
            Return ActiveDocument?.ActivePage
        End Get
    End Property
End Class

Public Class Window
    Public ReadOnly Property ActiveView As New View
End Class

''' <summary>The stand-in draws nothing, so the view has nothing to zoom.</summary>
Public Class View
    Public Sub ToFitSelection()
    End Sub

    Public Sub ToFitPageHeight()
    End Sub
End Class
