' Placeholder: L_TREENode is written by the script model issue (#4).
Partial Public Module 트리뷰_모듈
    Public Class L_TREENode
        Inherits TreeNode
        Public XYWH As Rectangle
        Public IMG As Bitmap
        Public IMG_RATE As Integer
        Public VALUE As String = ""
        Public VAL1 As String = ""
        Public XYDEF2 As Integer
    End Class
End Module
