' Placeholder: written by the script model issue (#4).
Public Class 옵션_컨트롤
    Inherits UserControl
    Public 타입 As Integer
    Public 탭 As Integer
    Public 위치 As Rectangle
    Public 연동변수 As String = ""
    Public 기본값 As String = ""
    Public 표시 As String = ""
    Public 비트맵 As Bitmap
    Public 테두리 As Integer
    Public 활성화 As Boolean
    Public 체크_컨트롤 As New CheckBox
    Public 콤보_컨트롤 As New ComboBox
    Public 텍스트_컨트롤 As New TextBox
    Public 값_컨트롤 As New Label
    Public Sub 셋_오픈컨트롤_셋팅()
    End Sub
End Class
