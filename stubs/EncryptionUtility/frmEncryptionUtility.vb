' Stand-in for "Encryption Utility.exe", a separate Windows program that the main window's
' Utilities > Encryption Utility menu starts. This plain window only says that it stands in for it.
Public Class frmEncryptionUtility

End Class
