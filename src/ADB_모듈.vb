' Placeholder: ADB_CLASS is written by the ADB issue (#3).
Public Module ADB_모듈
    Public Class 가상에뮬_선택
        Public Shared 기기이름 As String = ""
    End Class

    Public Class ADB_CLASS
        Public 제어디바이스리스트 As New List(Of String)
        Public 제어디바이스리스트명 As New List(Of String)
        Public 해상도 As New Point(800, 480)
        Public C_기기오류 As Integer = 0
        Public Sub New(Optional ByVal 번호 As String = "")
        End Sub
        Public Sub COM_DEVICES()
        End Sub
        Public Sub COM_TCPIP(ByVal 주소 As String)
        End Sub
        Public Function COM_WIFI_CONNECT(ByVal 주소 As String, ByVal 연결모드 As String) As Boolean
            Return False
        End Function
        Public Function COM_WIFI_SEL_NAME(ByVal 주소 As String) As Boolean
            Return False
        End Function
        Public Function COM_USB_SEL_NAME(ByVal 주소 As String) As Boolean
            Return False
        End Function
        Public Function COM_USB_CONNECT(ByVal 주소 As String) As Boolean
            Return False
        End Function
        Public Function COM_EMUL_NO() As Boolean
            Return False
        End Function
        Public Function COM_RESOLUCTION(ByVal 스타일 As Integer) As Boolean
            Return False
        End Function
        Public Function COM_RAW(ByVal 파일 As String, ByVal 기기 As String) As Boolean
            Return False
        End Function
        Public Function COM_RAW(ByVal 파일 As String, ByVal 영역 As Rectangle, ByVal 기기 As String) As Boolean
            Return False
        End Function
        Public Function RAW2IMG(ByVal 회전 As Integer, ByVal 파일 As String) As Bitmap
            Return Nothing
        End Function
        Public Function RAW2IMG(ByVal 파일 As String, ByVal 소스영역 As Rectangle, ByVal 화면영역 As Rectangle) As Bitmap
            Return Nothing
        End Function
        Public Sub 셋_강제종료()
        End Sub
        Public Function 가상에뮬_재시작() As String
            Return ""
        End Function
    End Class
End Module

Partial Public Module 트리뷰_모듈
    Public Class 검색기기목록
        Public Shared Sub 셋_ADB_KILL()
        End Sub
        Public Shared Function 겟_와이파이확인(ByVal 글 As String) As Integer
            Return 0
        End Function
    End Class
End Module
