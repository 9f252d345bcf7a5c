''' <summary>
''' Declares an empty class with no members in this file.
''' </summary>
Public Class frmVacio

End Class
