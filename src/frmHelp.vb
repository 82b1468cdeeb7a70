''' <summary>
''' Help window: tells how to use the alarm. Opened from Help > Help.
''' </summary>
Public Class frmHelp

End Class
