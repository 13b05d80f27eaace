''' <summary>
''' The split container of the main window.
''' </summary>
Public Class cSplitContainer
    Inherits SplitContainer

End Class
