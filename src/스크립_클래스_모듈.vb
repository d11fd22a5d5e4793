' Placeholder: written by the script model issue (#4).
Public Module 스크립_클래스_모듈
    Public C_스크립 As New C_MACRO_SET
    Public 타입리스트(25) As String
    Public 클릭시간리스트(30) As Single
    Public C_추가인식률 As Integer = 0

    Public Sub 웹페이지생성2(ByVal 모드 As Integer, ByRef 스캔 As String)
    End Sub
End Module

Partial Public Class C_MACRO_SET
    Public 게임명 As String = ""
    Public 게임이니셜 As String = ""
    Public 스크립해상도 As New Point(800, 480)
    Public 스크립비율 As Integer = 0
    Public 스크립스타일 As Integer = 0
    Public 스크립시작아이콘 As New Point(100, 100)
    Public 스크립채팅 As Integer = 0
    Public 해상도배율(1) As Single
    Public 좌표변수 As New L_TREENode
    Public 이미지변수 As New L_TREENode
    Public 컨트롤변수 As New List(Of 옵션_컨트롤) From {New 옵션_컨트롤}
    Public 컨트롤밑줄(11, 9) As Integer
    ' One entry per 스텝 record, in file order: 제목, 타입, 대상, 값, 딜레이, 성공, 실패 (SCRIPT.md).
    Public 스텝변수 As New List(Of String())

    Public Function 스크립_불러오기_루틴(ByVal 파일명 As String) As Boolean
        Return False
    End Function
    Public Sub 리스트_이미지저장_루틴(ByVal 파일명 As String)
    End Sub
    Public Function 배열검색2노드_루틴(ByVal 이름 As String, ByVal 시작 As String, ByRef KET As Integer, ByVal 깊이 As Integer) As L_TREENode
        Return Nothing
    End Function
    Public Function 셋_스케일렉트(ByVal 렉트 As Rectangle, ByVal XYDEF2 As Integer) As Rectangle
        Return 렉트
    End Function
End Class
