''' <summary>
''' The dialogs declare a filler of their own; they fill through their screen (frmUI) instead.
''' </summary>
Public Class clsDataFiller
End Class
