'---Form Containing The Video Player---
''' <summary>
''' The player fills this resizable window; all setup lives in the designer part.
''' </summary>
Public Class frmVideo

End Class
