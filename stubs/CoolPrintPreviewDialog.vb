' Stand-in for CoolPrintPreviewDialog, a third-party print preview dialog that no package registry serves.
' Windows Forms' own PrintPreviewDialog does the work.
Public Class CoolPrintPreviewDialog
    Inherits PrintPreviewDialog
End Class
