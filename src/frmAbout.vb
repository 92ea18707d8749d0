''' <summary>
''' Declares a class whose body holds no members of its own.
''' </summary>
Public Class frmAbout

End Class
