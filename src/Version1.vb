''' <summary>
''' Declares no members here; the version-box menu item opens it as a window.
''' </summary>
Public Class Version1

End Class
