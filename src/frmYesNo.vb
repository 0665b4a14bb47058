''' <summary>
''' The Yes/No box: frmYesNoCan without its Cancel button. Closing the box returns Cancel, which
''' callers treat as No.
''' </summary>
Public Class frmYesNo

End Class
