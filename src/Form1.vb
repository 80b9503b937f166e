Namespace WinRAP
    ''' <summary>
    ''' Adds nothing to Form; the test waits for it once the splash screen is gone.
    ''' </summary>
    Public Class Form1
        Inherits Form
    End Class
End Namespace
