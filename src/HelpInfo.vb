''' <summary>
''' Help window that the tests open with Form1's help button and then read.
''' </summary>
Public Class HelpInfo

End Class
