''' <summary>
''' Form shown as a modal dialog from frmnew's example link.
''' </summary>
Public Class frmExample

End Class
