' Placeholder: 검색기기목록 is written by the ADB issue (#3), L_TREENode by the script model issue (#4).
Public Module 트리뷰_모듈
    Public Class L_TREENode
        Inherits TreeNode
        Public XYWH As Rectangle
        Public IMG As Bitmap
        Public IMG_RATE As Integer
        Public VALUE As String = ""
        Public VAL1 As String = ""
        Public XYDEF2 As Integer
    End Class

    Public Class 검색기기목록
        Public Shared Sub 셋_ADB_KILL()
        End Sub
        Public Shared Function 겟_와이파이확인(ByVal 글 As String) As Integer
            Return 0
        End Function
    End Class
End Module
