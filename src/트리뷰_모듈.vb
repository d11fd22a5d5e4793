Partial Public Module 트리뷰_모듈

    ''' <summary>
    ''' A node of 좌표변수 or 이미지변수. Name is its key, so Nodes(이름) finds it.
    ''' </summary>
    Public Class L_TREENode
        Inherits TreeNode
        Public XYWH As Rectangle
        Public IMG As Bitmap
        Public IMG_RATE As Integer
        Public VALUE As String = ""
        Public VAL1 As String = ""
        Public XYDEF2 As Integer

        Public Sub New()
        End Sub

        Public Sub New(ByVal 이름 As String)
            MyBase.New(이름)
            Name = 이름
        End Sub
    End Class

End Module
