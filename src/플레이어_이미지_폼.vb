''' <summary>
''' Shows the image tree of C_스크립.이미지변수 for the top-level node picked in the combo, and lets the
''' user select an entry, recapture it from the device screen and write it back. Picking a node runs
''' 트리_렉트_계산루틴, which fills two parallel lists with one rectangle and one caption per node and
''' resets the scroll range. 픽쳐박스_Paint draws from those lists, shifted up by the scroll value. A
''' click sets 선택이미지번호, which the recapture and apply buttons then read, so the order is select,
''' capture, apply and save. The form's own mouse handlers move it or stretch its height.
''' </summary>
Public Class 플레이어_이미지_폼


    ''' <summary>
    ''' On mouse-down, X and Y hold the press point and Width and Height hold the distances from it
    ''' to the right and bottom edges; mouse-up clears it.
    ''' </summary>
    Dim 폼이동좌표 As Rectangle
    Dim 눌림 As Integer ' 1 이동 4 사이즈 조절

#Region "이미지 변수"

    ''' <summary>
    ''' Each rectangle is in content coordinates and shares its index with the caption in 이미지목록_정보;
    ''' index 0 is the selected top-level node.
    ''' </summary>
    Dim 이미지목록_탑 As New List(Of System.Drawing.Rectangle)
    Dim 이미지목록_정보 As New List(Of String)
    ''' <summary>
    ''' Running Y where the next non-top rectangle starts while the layout recursion runs.
    ''' </summary>
    Dim 노드높이 As Integer = 0
    ''' <summary>
    ''' Index 0 means the top-level node, and index i means its child i-1.
    ''' </summary>
    Dim 선택이미지번호 As Integer = 0
    Dim 목록글꼴 As New Font("돋움", 9)

#End Region
#Region "S1 셋 함수"

    ''' <summary>
    ''' Selecting the first name fires SelectedIndexChanged, which builds the layout; with no nodes
    ''' the combo stays empty.
    ''' </summary>
    Public Sub 셋_뉴폼로드()


        이미지_목록_콤보.Items.Clear()

        If C_스크립.이미지변수.Nodes.Count <> 0 Then


            For i As Integer = 0 To C_스크립.이미지변수.Nodes.Count - 1
                이미지_목록_콤보.Items.Add(C_스크립.이미지변수.Nodes(i).Name)

            Next

            이미지_목록_콤보.SelectedIndex = 0

        End If
    End Sub

    Public Sub 셋_이미지_지정루틴(ByVal 비트맵 As Bitmap)

        이미지_프리뷰_패널.Image = 비트맵

    End Sub

#End Region
#Region "폼 기본 기능"
    Private Sub 플레이어_이미지_폼_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' A user's close only hides the form and keeps the instance, so 셋_뉴폼로드 can refill it
    ''' later. A logoff or application exit is let through.
    ''' </summary>
    Private Sub 플레이어_이미지_폼_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason <> CloseReason.UserClosing Then Exit Sub
        e.Cancel = True
        Me.Hide()
    End Sub
#End Region
#Region "폼 창크기 조절"
    ''' <summary>
    ''' With no button held (눌림 0), only the cursor changes, using the same 8-pixel bottom zone as
    ''' MouseDown.
    ''' </summary>
    Private Sub 플레이어_이미지_폼_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove

        If 눌림 = 0 Then
            If Me.Height - e.Y < 8 Then
                Me.Cursor = Cursors.SizeNS
            Else
                Me.Cursor = Cursors.Arrow
            End If

        End If

        If 눌림 = 1 Then
            ' e is relative to the form, so shifting the form by the pointer's offset from the
            ' press point keeps the grabbed spot under the pointer.
            Me.Location = New Point(Me.Location.X + (e.X - 폼이동좌표.X), Me.Location.Y + (e.Y - 폼이동좌표.Y))
        End If
        If 눌림 = 4 Then
            ' Keeps the pointer's original gap to the bottom edge: with height 300 and a press at
            ' Y 295 the gap is 5, so dragging to Y 350 gives height 355.
            Me.Size = New Point(Me.Size.Width, e.Y + 폼이동좌표.Height)
            Me.Refresh()
        End If


    End Sub

    Private Sub 플레이어_이미지_폼_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseUp

        눌림 = 0
        Me.Cursor = Cursors.Arrow
        폼이동좌표 = New Rectangle(0, 0, 0, 0)
        Me.Refresh()
    End Sub

    Private Sub 플레이어_이미지_폼_MouseDown(sender As Object, e As MouseEventArgs) Handles MyBase.MouseDown

        If Me.Height - e.Y < 8 Then
            눌림 = 4

            Me.Cursor = Cursors.SizeNS
        Else
            눌림 = 1
            Me.Cursor = Cursors.Arrow
        End If

        폼이동좌표 = New Rectangle(e.X, e.Y, Me.Width - e.X, Me.Height - e.Y)

    End Sub
#End Region
#Region "휠 스크롤 바 조작"
    Private Sub 플레이어_이미지_폼_MouseWheel(sender As Object, e As MouseEventArgs) Handles MyBase.MouseWheel

        Try
            ' A notch of 120 moves 30 pixels, and wheeling down gives a negative delta, which
            ' raises the value.
            Dim 좌표 As Integer = 스크롤바_수직_컨트롤.Value - (e.Delta / 4)
            If 좌표 < 0 Then 좌표 = 0
            ' Maximum - LargeChange + 1 is the highest value a scrollbar reaches by user input, so
            ' scrolling stops with the last page shown.
            If 좌표 > 스크롤바_수직_컨트롤.Maximum - 스크롤바_수직_컨트롤.LargeChange Then 좌표 = 스크롤바_수직_컨트롤.Maximum - 스크롤바_수직_컨트롤.LargeChange + 1
            스크롤바_수직_컨트롤.Value = 좌표
        Catch ex As Exception

        End Try

    End Sub

#End Region
#Region "리사이즈"
    Private Sub 플레이어_이미지_폼_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        Me.셋_리사이즈()
    End Sub


    ''' <summary>
    ''' Runs on every resize as well, because the picture box height enters the range.
    ''' </summary>
    Public Sub 셋_리사이즈()

        Dim vscroll_최대영역값 As Integer = 200

        Try
            ' The content height is the last rectangle's top plus 100; Last throws on an empty
            ' list, which leaves 200.
            vscroll_최대영역값 = 이미지목록_탑.Last.Y + 100
        Catch ex As Exception

        End Try

        If vscroll_최대영역값 <> 0 Then
            Try
                ' Example: a last top of 500 gives 600, and with a 400-pixel picture box the
                ' reachable range is 0 to 206.
                Dim 최대값 As Integer = vscroll_최대영역값 - 픽쳐박스.Height
                If 최대값 < 0 Then 최대값 = 0
                스크롤바_수직_컨트롤.Maximum = 최대값 + 스크롤바_수직_컨트롤.LargeChange + 5

            Catch ex As Exception

            End Try
            Try
                For i As Integer = 0 To vscroll_최대영역값 - 1

                Next
            Catch ex As Exception

            End Try
            픽쳐박스.Refresh()

        End If

    End Sub
#End Region
#Region "창닫기"
    Private Sub 이미지박스_창닫기_버튼_Click(sender As System.Object, e As System.EventArgs) Handles 이미지박스_창닫기_버튼.Click
        Me.Hide()
    End Sub
#End Region
#Region "픽쳐박스 그리기"

    Private Sub 스크롤바_수직_컨트롤_ValueChanged(sender As Object, e As EventArgs) Handles 스크롤바_수직_컨트롤.ValueChanged
        픽쳐박스.Refresh()
    End Sub


#End Region
#Region "이미지 트리 입력 루틴"
    Private Sub 이미지_목록_콤보_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 이미지_목록_콤보.SelectedIndexChanged
        If 이미지_목록_콤보.SelectedIndex >= 0 Then
            선택이미지번호 = 0
            트리_렉트_계산루틴()
        End If
        픽쳐박스.Focus()


    End Sub

    ''' <summary>
    ''' Both lists are rebuilt from a running Y of 5; if the lookup fails the lists stay empty, and
    ''' the scroll range is recalculated either way.
    ''' </summary>
    Private Sub 트리_렉트_계산루틴()

        이미지목록_탑.Clear()
        이미지목록_정보.Clear()

        Dim 노드 As New 트리뷰_모듈.L_TREENode

        노드높이 = 5
        Try
            노드 = C_스크립.이미지변수.Nodes(이미지_목록_콤보.SelectedItem)
            트리_렉트_계산루틴(노드)
        Catch ex As Exception
        End Try

        셋_리사이즈()

    End Sub

    ''' <summary>
    ''' Walks the tree depth-first, parent before children, adding one rectangle and one caption per
    ''' node.
    ''' </summary>
    Private Sub 트리_렉트_계산루틴(ByVal 노드 As 트리뷰_모듈.L_TREENode)

        Dim 최소높이 As Integer = 60
        ' Boxes are at least 60 pixels tall and grow to the node's own capture height.
        If 노드.XYWH.Height > 60 Then 최소높이 = 노드.XYWH.Height
        ' A level-1 node sits at (5,5) with 10 extra pixels. For example, a 40-pixel node gets
        ' height 70 and moves the running Y to 95, where the first child box, indented to X 25,
        ' begins.
        If 노드.Level = 1 Then


            이미지목록_탑.Add(New System.Drawing.Rectangle(
                            5, 5, 260, 최소높이 + 10))
            노드높이 = 노드높이 + 최소높이 + 30
        Else


            이미지목록_탑.Add(New System.Drawing.Rectangle(
                            25, 노드높이, 240, 최소높이))
            노드높이 = 노드높이 + 최소높이 + 10
        End If


        이미지목록_정보.Add(노드.Name & vbCrLf & 노드.XYWH.X & "," & 노드.XYWH.Y & "-" & 노드.XYWH.Width & "," & 노드.XYWH.Height & _
                            vbCrLf & 노드.IMG_RATE & "%")

        ' The caption holds the name, X,Y-Width,Height and IMG_RATE. Each child then advances 노드높이
        ' by its height plus 10.
        If 노드.Nodes.Count <> 0 Then
            For i As Integer = 0 To 노드.Nodes.Count - 1
                트리_렉트_계산루틴(노드.Nodes(i))
            Next
        End If

    End Sub

    ''' <summary>
    ''' Every Y drops by the scroll value, turning content coordinates into picture-box coordinates.
    ''' </summary>
    Private Sub 픽쳐박스_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles 픽쳐박스.Paint
        If 이미지목록_탑.Count <> 0 Then
            Dim 노드 As New 트리뷰_모듈.L_TREENode


            Try ' 1층


                노드 = C_스크립.이미지변수.Nodes(이미지_목록_콤보.SelectedItem)
                If Not (노드.XYWH.Width = 0 Or 노드.XYWH.Height = 0) Then
                    ' The image is drawn 1 pixel inside its frame and skipped for a zero-width or
                    ' zero-height area.
                    e.Graphics.DrawImage(노드.IMG, New System.Drawing.Point(이미지목록_탑(0).Left + 1, 이미지목록_탑(0).Top - 스크롤바_수직_컨트롤.Value + 1))
                End If

                e.Graphics.DrawRectangle(Pens.DarkSlateBlue, 이미지목록_탑(0).Left, 이미지목록_탑(0).Top - 스크롤바_수직_컨트롤.Value, 이미지목록_탑(0).Width, 이미지목록_탑(0).Height)
                e.Graphics.DrawRectangle(Pens.DarkSlateBlue, 이미지목록_탑(0).Left, 이미지목록_탑(0).Top - 스크롤바_수직_컨트롤.Value, 140, 이미지목록_탑(0).Height)

                e.Graphics.DrawString(이미지목록_정보(0), 목록글꼴, Brushes.DarkSlateGray, New Point(150, 이미지목록_탑(0).Top - 스크롤바_수직_컨트롤.Value + 5))

            Catch ex As Exception
                Debug.Print(ex.ToString)
            End Try
            ' 에레가 나더라도...
            Try
                ' Separate Try blocks mean a failure here still leaves the selection frame drawn.
                If 이미지목록_탑.Count = 1 Then
                    '1개만 있다면, 선택 테두리로 넘어간다
                    Exit Try
                Else
                    ' Entry i is drawn with child i-1 of the top-level node, the same mapping the
                    ' click and button handlers use.
                    For i As Integer = 1 To 이미지목록_탑.Count - 1
                        Dim 서브노드 As New 트리뷰_모듈.L_TREENode

                        서브노드 = 노드.Nodes(i - 1)

                        If Not (서브노드.XYWH.Width = 0 Or 서브노드.XYWH.Height = 0) Then
                            e.Graphics.DrawImage(서브노드.IMG, New System.Drawing.Point(이미지목록_탑(i).Left + 1, 이미지목록_탑(i).Top - 스크롤바_수직_컨트롤.Value + 1))
                        End If

                        e.Graphics.DrawRectangle(Pens.DarkSlateBlue, 이미지목록_탑(i).Left, 이미지목록_탑(i).Top - 스크롤바_수직_컨트롤.Value, 이미지목록_탑(i).Width, 이미지목록_탑(i).Height)
                        e.Graphics.DrawRectangle(Pens.DarkSlateBlue, 이미지목록_탑(i).Left, 이미지목록_탑(i).Top - 스크롤바_수직_컨트롤.Value, 120, 이미지목록_탑(i).Height)

                        e.Graphics.DrawString(이미지목록_정보(i), 목록글꼴, Brushes.DarkSlateGray, New Point(150, 이미지목록_탑(i).Top - 스크롤바_수직_컨트롤.Value + 5))

                    Next
                End If
            Catch ex As Exception
                Debug.Print(ex.ToString())

            End Try
            ' Drawn last, so the dark red frame lies over the blue ones.
            Try
                e.Graphics.DrawRectangle(Pens.DarkRed, 이미지목록_탑(선택이미지번호).Left, 이미지목록_탑(선택이미지번호).Top - 스크롤바_수직_컨트롤.Value, _
                                         이미지목록_탑(선택이미지번호).Width, 이미지목록_탑(선택이미지번호).Height)
            Catch ex As Exception

            End Try

        End If

    End Sub
    Private Sub 픽쳐박스_Click(sender As Object, e As EventArgs) Handles 픽쳐박스.Click

    End Sub
    Private Sub 픽쳐박스_MouseClick(sender As Object, e As MouseEventArgs) Handles 픽쳐박스.MouseClick
        Try

            For i As Integer = 0 To 이미지목록_탑.Count - 1
                ' Adding the scroll value turns the click point into content coordinates for the
                ' hit test.
                If 이미지목록_탑(i).Contains(e.X, e.Y + 스크롤바_수직_컨트롤.Value) Then
                    선택이미지번호 = i
                    Dim 노드 As New 트리뷰_모듈.L_TREENode
                    Dim 이미지번호 As Integer

                    노드 = C_스크립.이미지변수.Nodes(이미지_목록_콤보.SelectedItem)

                    이미지번호 = 선택이미지번호 - 1

                    ' Index 0 stays on the top-level node; any other index picks child 선택이미지번호 -
                    ' 1.
                    If 선택이미지번호 > 0 Then
                        노드 = 노드.Nodes(이미지번호)

                    End If

                    셋_이미지_지정루틴(노드.IMG.Clone)
                    ' The preview shows a clone of the stored image and the preview form gets the
                    ' node's area. Apply stays disabled until a new capture.
                    C_미리보기폼.셋_좌표영역(노드.XYWH)
                    이미지_적용_버튼.Enabled = False
                    픽쳐박스.Refresh()
                    Exit For

                End If

            Next
        Catch ex As Exception

        End Try


    End Sub
    Private Sub 이미지_다시찍기_버튼_Click(sender As Object, e As EventArgs) Handles 이미지_다시찍기_버튼.Click
        Dim 비트맵 As Bitmap
        Dim 노드 As New 트리뷰_모듈.L_TREENode

        노드 = C_스크립.이미지변수.Nodes(이미지_목록_콤보.SelectedItem)



        Dim 이미지번호 As Integer = 선택이미지번호 - 1

        If 선택이미지번호 > 0 Then
            노드 = 노드.Nodes(이미지번호)

        End If

        Dim 스크린영역 As Rectangle = New Rectangle(노드.XYWH.X, 노드.XYWH.Y, 노드.XYWH.Width, 노드.XYWH.Height)

        ' A zero-size area has nothing to capture, nor a phone that gives no screenshot; the
        ' preview and the apply button are left as they are.
        If Not (스크린영역.Width = 0 Or 스크린영역.Height = 0) Then


            ' 셋_스케일렉트 maps the stored area through XYDEF2 to a source area, which COM_RAW and
            ' RAW2IMG both use with the same SET\ file, built from the settings file name and the
            ' game initial.
            Dim 소스영역 As Rectangle = C_스크립.셋_스케일렉트(스크린영역, 노드.XYDEF2)
            ' A False result leaves the handler. On success the preview keeps a clone, so the
            ' returned bitmap can be disposed here.
            If Not C_ADB.COM_RAW("SET\" & C_선택셋팅파일명 & "." & C_스크립.게임이니셜 & "P",
                       소스영역, "") Then Exit Sub

            비트맵 = C_ADB.RAW2IMG("SET\" & C_선택셋팅파일명 & "." & C_스크립.게임이니셜 & "P",
                                         소스영역, 스크린영역)


            셋_이미지_지정루틴(비트맵.Clone)
            비트맵.Dispose()


            픽쳐박스.Refresh()


            이미지_적용_버튼.Enabled = True


        End If


    End Sub
    ''' <summary>
    ''' Stores the preview's Image in the selected node of the in-memory tree, resolved like the
    ''' click handler, and enables save to persist it.
    ''' </summary>
    Private Sub 이미지_적용_버튼_Click(sender As Object, e As EventArgs) Handles 이미지_적용_버튼.Click


        Dim 노드 As New 트리뷰_모듈.L_TREENode


        노드 = C_스크립.이미지변수.Nodes(이미지_목록_콤보.SelectedItem)


        Dim 이미지번호 As Integer = 선택이미지번호 - 1


        If 선택이미지번호 > 0 Then
            노드 = 노드.Nodes(이미지번호)


        End If

        노드.IMG = 이미지_프리뷰_패널.Image

        이미지_적용_버튼.Enabled = False

        픽쳐박스.Refresh()
        이미지_저장_버튼.Enabled = True
    End Sub

    Private Sub 이미지_저장_버튼_Click(sender As Object, e As EventArgs) Handles 이미지_저장_버튼.Click
        이미지_저장_버튼.Enabled = False
        ' Writes the list to the script named in the connect form's combo, under SCRIPT with the
        ' ST1 extension, then reloads the control form.
        C_스크립.리스트_이미지저장_루틴(C_실행경로 & "\SCRIPT\" & C_접속폼.스크립트이름_콤보.SelectedItem & ".ST1")
        '셋팅 다시 읽어준다

        C_컨트롤폼.셋_뉴폼로드()

    End Sub

#End Region


End Class
