Imports System.Data.OleDb
Imports microsoft.visualbasic.FileIO
Imports VB = Microsoft.VisualBasic
Imports System.Security.Cryptography


Partial Public Class Adressbuch5
    Inherits RibbonForm

    '##############################################################################
    'Ribbon Controls
    '##############################################################################

    Friend WithEvents RibbonButton1 As RibbonButton

End Class
