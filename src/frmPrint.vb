''' <summary>
''' 票据的隐藏预览：报表预览到这里，窗体从不显示
''' </summary>
Public Class frmPrint
End Class
