Imports System.IO
Imports System.Drawing.Imaging

Public Module 스크립_클래스_모듈
    Public C_스크립 As New C_MACRO_SET
    Public 타입리스트(25) As String
    Public 클릭시간리스트(30) As Single
    Public C_추가인식률 As Integer = 0

    ''' <summary>
    ''' 모드 3 makes the chat page: the script's chat address (line 8) in a frame filling the page.
    ''' Other modes leave 페이지 as it is.
    ''' </summary>
    Public Sub 웹페이지생성2(ByVal 모드 As Integer, ByRef 페이지 As String)
        If 모드 = 3 Then
            페이지 = "<html style=""height:100%""><head><meta charset=""utf-8""></head>" &
                   "<body style=""margin:0;height:100%;overflow:hidden"">" &
                   "<iframe src=""" & C_스크립.채팅주소.Replace("&", "&amp;").Replace("""", "&quot;") & """ style=""border:0;width:100%;height:100%""></iframe>" &
                   "</body></html>"
        End If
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
    Public 채팅주소 As String = ""
    Public 해상도배율(1) As Single
    ' Roots of the two trees (Level 0): a top node of the script has Level 1.
    Public 좌표변수 As New L_TREENode
    Public 이미지변수 As New L_TREENode
    ' Index 0 is the hidden dummy the control panel expects; the script's options follow from 1.
    Public 컨트롤변수 As New List(Of 옵션_컨트롤) From {New 옵션_컨트롤}
    Public 컨트롤밑줄(11, 9) As Integer
    ' One entry per 스텝 record, in file order: 제목, 타입, 대상, 값, 딜레이, 성공, 실패.
    Public 스텝변수 As New List(Of String())

    ''' <summary>
    ''' Reads a .ST1: 12 header lines, then one record a line, fields split by ↔.
    ''' False for a missing file, a short header, a field that is not a number, an unknown
    ''' record, a record with too few fields, an unknown parent or bad Base64.
    ''' </summary>
    Public Function 스크립_불러오기_루틴(ByVal 파일명 As String) As Boolean
        Try
            Dim 라인() As String = File.ReadAllLines(파일명, System.Text.Encoding.UTF8)
            If 라인.Length < 12 Then Return False

            게임명 = 라인(0)
            게임이니셜 = 라인(1)
            스크립해상도 = 점_변환(라인(2))
            스크립비율 = CInt(라인(3))
            스크립스타일 = CInt(라인(4))
            스크립시작아이콘 = 점_변환(라인(5))
            스크립채팅 = CInt(라인(6))
            채팅주소 = 라인(7)

            For i As Integer = 12 To 라인.Length - 1
                If 라인(i) = "" Then Continue For
                Dim 필드() As String = 라인(i).Split("↔"c)

                Select Case 필드(0)
                    Case "좌표"
                        Dim 노드 As New L_TREENode(필드(1))
                        노드.XYWH = New Rectangle(CInt(필드(3)), CInt(필드(4)), CInt(필드(5)), CInt(필드(6)))
                        노드.VALUE = 필드(7)
                        노드.VAL1 = 필드(8)
                        ' An unknown parent gives Nothing, and Add then throws: the file is broken.
                        부모_노드(좌표변수, 필드(2)).Nodes.Add(노드)

                    Case "이미지"
                        Dim 노드 As New L_TREENode(필드(1))
                        노드.XYWH = New Rectangle(CInt(필드(3)), CInt(필드(4)), CInt(필드(5)), CInt(필드(6)))
                        노드.IMG_RATE = CInt(필드(7))
                        노드.XYDEF2 = CInt(필드(8))
                        If 필드(9) <> "" Then
                            Using 스트림 As New MemoryStream(Convert.FromBase64String(필드(9))), 그림 As Image = Image.FromStream(스트림)
                                노드.IMG = New Bitmap(그림)
                            End Using
                        End If
                        부모_노드(이미지변수, 필드(2)).Nodes.Add(노드)

                    Case "컨트롤"
                        Dim 컨트롤 As New 옵션_컨트롤
                        컨트롤.타입 = CInt(필드(1))
                        컨트롤.탭 = CInt(필드(2))
                        컨트롤.위치 = New Rectangle(CInt(필드(3)), CInt(필드(4)), CInt(필드(5)), CInt(필드(6)))
                        컨트롤.연동변수 = 필드(7)
                        컨트롤.기본값 = 필드(8)
                        컨트롤.Text = 필드(9)
                        컨트롤변수.Add(컨트롤)

                    Case "밑줄"
                        컨트롤밑줄(CInt(필드(1)), CInt(필드(2))) = CInt(필드(3))

                    Case "스텝"
                        스텝변수.Add(New String() {필드(1), 필드(2), 필드(3), 필드(4), 필드(5), 필드(6), 필드(7)})

                    Case Else
                        Return False
                End Select
            Next
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Rewrites the Base64 of each 이미지 line from its node's IMG; every other line stays as it was.
    ''' </summary>
    Public Sub 리스트_이미지저장_루틴(ByVal 파일명 As String)
        Try
            Dim 라인() As String = File.ReadAllText(파일명, System.Text.Encoding.UTF8).Split(New String() {vbCrLf}, StringSplitOptions.None)

            For i As Integer = 12 To 라인.Length - 1
                Dim 필드() As String = 라인(i).Split("↔"c)
                If 필드(0) = "이미지" And 필드.Length > 9 Then
                    Dim 노드 As L_TREENode = 노드_검색(이미지변수, 필드(1))
                    If 노드 IsNot Nothing Then
                        필드(9) = ""
                        If 노드.IMG IsNot Nothing Then
                            Using 스트림 As New MemoryStream
                                노드.IMG.Save(스트림, ImageFormat.Png)
                                필드(9) = Convert.ToBase64String(스트림.ToArray)
                            End Using
                        End If
                        라인(i) = String.Join("↔", 필드)
                    End If
                End If
            Next

            File.WriteAllText(파일명, String.Join(vbCrLf, 라인), New System.Text.UTF8Encoding(False))
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The node named 이름 at any depth of 좌표변수, else of 이미지변수; Nothing when neither has it.
    ''' 시작 and 깊이 come as the callers pass them ("0", -99): both trees are searched whole.
    ''' 찾은여부 is 1 when found, else 0.
    ''' </summary>
    Public Function 배열검색2노드_루틴(ByVal 이름 As String, ByVal 시작 As String, ByRef 찾은여부 As Integer, ByVal 깊이 As Integer) As L_TREENode
        Dim 노드 As L_TREENode = 노드_검색(좌표변수, 이름)
        If 노드 Is Nothing Then 노드 = 노드_검색(이미지변수, 이름)
        찾은여부 = IIf(노드 Is Nothing, 0, 1)
        Return 노드
    End Function

    ''' <summary>
    ''' Script pixels to device pixels. Y and height scale by 해상도배율(1);
    ''' X and width by 해상도배율(0), X kept from the left edge (XYDEF2 0), the centre (1) or the
    ''' right edge (2) of C_컨트롤폼.게임해상도. For example, 배율 1.5 on a 1600-wide game maps X 700 with
    ''' XYDEF2 2 to 1600 - 100 * 1.5 = 1450.
    ''' </summary>
    Public Function 셋_스케일렉트(ByVal 렉트 As Rectangle, ByVal XYDEF2 As Integer) As Rectangle
        Dim X As Single
        If XYDEF2 = 1 Then
            X = C_컨트롤폼.게임해상도.X / 2 + (렉트.X - 스크립해상도.X / 2) * 해상도배율(0)
        ElseIf XYDEF2 = 2 Then
            X = C_컨트롤폼.게임해상도.X - (스크립해상도.X - 렉트.X) * 해상도배율(0)
        Else
            X = 렉트.X * 해상도배율(0)
        End If
        Return New Rectangle(CInt(X), CInt(렉트.Y * 해상도배율(1)), CInt(렉트.Width * 해상도배율(0)), CInt(렉트.Height * 해상도배율(1)))
    End Function

    Private Function 점_변환(ByVal 글 As String) As Point
        Dim 값() As String = 글.Split(","c)
        If 값.Length <> 2 Then Throw New FormatException(글)
        Return New Point(CInt(값(0)), CInt(값(1)))
    End Function

    Private Function 부모_노드(ByVal 루트 As L_TREENode, ByVal 이름 As String) As L_TREENode
        If 이름 = "" Then Return 루트
        Return 노드_검색(루트, 이름)
    End Function

    Private Function 노드_검색(ByVal 부모 As TreeNode, ByVal 이름 As String) As L_TREENode
        For Each 노드 As L_TREENode In 부모.Nodes
            If 노드.Name = 이름 Then Return 노드
            Dim 찾음 As L_TREENode = 노드_검색(노드, 이름)
            If 찾음 IsNot Nothing Then Return 찾음
        Next
        Return Nothing
    End Function
End Class
