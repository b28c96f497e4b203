''' <summary>
''' 报表设计窗口（F5）
''' </summary>
Public Class frmBBSJ
End Class
