''' <summary>
''' Help window for the edit tab, opened by Form1's [ヘルプ] button.
''' </summary>
Public Class 曲順編集方法

End Class
