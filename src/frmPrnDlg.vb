''' <summary>
''' Print07 only hides and disposes this form before its bar-size dialogs; nothing shows it.
''' </summary>
Public Class frmPrnDlg

End Class
