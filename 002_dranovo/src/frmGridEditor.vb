''' <summary>
''' Tabellen-Editor (STG.frmGrid); bisher nur als Feldtyp verwendet.
''' </summary>
Public Class frmGridEditor

End Class
