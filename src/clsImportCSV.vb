' Declares the class clsImportCSV, which has no members.
Option Explicit On

Public Class clsImportCSV

End Class
