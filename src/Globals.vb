Public Module Globals
    ''' <summary>The ProgId of the chosen CorelDRAW version, set by the version combo box.</summary>
    Public CorelVer As String
    ''' <summary>The culture name the main window is shown in; empty for the system's.</summary>
    Public LanguageID As String
End Module
