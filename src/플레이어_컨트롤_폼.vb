''' <summary>
''' Builds the option panel for the loaded macro script and keeps the script's variable nodes in
''' step with what the user picks. 셋_뉴폼로드 fills the lookup tables, reloads the script chosen in the
''' connection form and works out the device-to-script scale. It then fills and lays out the option
''' controls and sizes the window. Each option control has a 타입 (0 check box, 1 combo, 2 text, 3
''' value, 5 image) and a 연동변수 naming a node in the script's coordinate or image tree. 설정_옵션_기본값_계산
''' moves values between the two. 좌표저장_루틴 and 좌표오픈_루틴 share one line layout: seven header values,
''' three blank lines, then one line per option from index 1.
''' </summary>
Public Class 플레이어_컨트롤_폼

    ''' <summary>
    ''' The screen area the script may use, which is the device resolution minus any touch strip.
    ''' 좌표해상도조절 sets it, and XX and YY scale 800×480 base values against it.
    ''' </summary>
    Public 게임해상도 As New Point(800, 480)
    ''' <summary>
    ''' Half of 게임해상도 on each axis, using integer division, so an odd width such as 801 gives 400.
    ''' </summary>
    Public 센터좌표 As New Point(400, 240)
    ''' <summary>
    ''' The tab currently shown. Only 탭_체인지 sets it; the underline colouring and the control filter
    ''' in 셋_뉴_폼체인지 read it.
    ''' </summary>
    Private 선택탭 As Integer = 0
    ''' <summary>
    ''' A 7×11 array. Load fills rows 0 to 9 of every column, so index 10 keeps an empty Rectangle.
    ''' </summary>
    Private 밑줄_영역(6, 10) As Rectangle

    ''' <summary>
    ''' The order matters: the tables are filled, the script is loaded, the device resolution is
    ''' queried, the scale is derived and the panel is built. Only then are the title, the Show call
    ''' and the resolution warning handled.
    ''' </summary>
    Public Sub 셋_뉴폼로드()


        타입리스트(0) = "서브"
        타입리스트(1) = "클릭"
        타입리스트(2) = "드래그"
        타입리스트(3) = "줌"
        타입리스트(4) = "판단"
        타입리스트(5) = "스샷"
        타입리스트(6) = "연산"
        타입리스트(7) = "호출"
        타입리스트(8) = "이동"
        타입리스트(9) = "전투"
        타입리스트(10) = "재부팅"
        타입리스트(11) = "스킬"
        타입리스트(12) = "셋타임"
        타입리스트(13) = "카운터"
        타입리스트(14) = "명령문"
        타입리스트(15) = "리턴값"
        타입리스트(16) = "키입력"
        타입리스트(17) = "더블클릭"
        타입리스트(18) = "스크린캡처"
        타입리스트(19) = "그룹복사"
        타입리스트(20) = "멀티스샷"
        타입리스트(21) = "반복"
        타입리스트(22) = "문자인식"
        타입리스트(23) = "좌표연산"
        타입리스트(24) = "문자연산"
        타입리스트(25) = "제어판저장"

        클릭시간리스트(0) = 0.5
        클릭시간리스트(1) = 2.0
        클릭시간리스트(2) = 0.1
        클릭시간리스트(3) = 0.2
        클릭시간리스트(4) = 0.3
        클릭시간리스트(5) = 0.4
        클릭시간리스트(6) = 0.5
        클릭시간리스트(7) = 0.6
        클릭시간리스트(8) = 0.7
        클릭시간리스트(9) = 0.8
        클릭시간리스트(10) = 0.9
        클릭시간리스트(11) = 1.0
        클릭시간리스트(12) = 1.2
        클릭시간리스트(13) = 1.5
        클릭시간리스트(14) = 2.0
        클릭시간리스트(15) = 2.5
        클릭시간리스트(16) = 3.0
        클릭시간리스트(17) = 4.0
        클릭시간리스트(18) = 5.0
        클릭시간리스트(19) = 0.01
        클릭시간리스트(20) = 0.015
        클릭시간리스트(21) = 0.02
        클릭시간리스트(22) = 0.025
        클릭시간리스트(23) = 0.03
        클릭시간리스트(24) = 0.035
        클릭시간리스트(25) = 0.04
        클릭시간리스트(26) = 0.05
        클릭시간리스트(27) = 0.06
        클릭시간리스트(28) = 0.07
        클릭시간리스트(29) = 0.08
        클릭시간리스트(30) = 0.09

        스크립트_데이터_불러오기()
        ' The resolution has to be queried before the scale below, because the scale divides
        ' C_ADB.해상도 by the script's resolution.
        C_ADB.COM_RESOLUCTION(C_스크립.스크립스타일)

        ' A ratio of 0 uses the height ratio on both axes and keeps the aspect; otherwise each
        ' axis scales on its own. For a 1280×720 device and an 800×480 script, mode 0 gives 1.5
        ' and 1.5, and the other mode gives 1.6 and 1.5.
        If C_스크립.스크립비율 = 0 Then
            C_스크립.해상도배율(0) = C_ADB.해상도.Y / C_스크립.스크립해상도.Y
            C_스크립.해상도배율(1) = C_ADB.해상도.Y / C_스크립.스크립해상도.Y
        Else
            C_스크립.해상도배율(0) = C_ADB.해상도.X / C_스크립.스크립해상도.X
            C_스크립.해상도배율(1) = C_ADB.해상도.Y / C_스크립.스크립해상도.Y
        End If

        ' Every fresh load opens on tab 0.
        Call 셋_뉴_폼로드(0)

        C_창이름 = C_스크립.게임이니셜
        C_창타이틀 = C_스크립.게임명

        C_제어폼.C_시작아이콘위치.X = C_스크립.스크립시작아이콘.X
        C_제어폼.C_시작아이콘위치.Y = C_스크립.스크립시작아이콘.Y

        플레이어_메인_폼.Text = C_창타이틀 + " For sysanex"
        플레이어_메인_폼.플레이어_트레이.Text = C_창타이틀 + " For sysanex"

        ' This brings back an instance that a user's close had only hidden.
        If Me.Visible = False Then Me.Show()

        ' The check only warns. The script is already loaded and the panel built, and nothing is
        ' undone.
        If (C_ADB.해상도.Y <> C_스크립.스크립해상도.Y) Or (C_ADB.해상도.X <> C_스크립.스크립해상도.X) Then
            MsgBox("스크립트 해상도와 기기해상도가 다릅니다." & vbCrLf & "(스크립해상도 : " & C_스크립.스크립해상도.X & "×" & C_스크립.스크립해상도.Y & ")" & vbCrLf & "(기기 해상도 : " & C_ADB.해상도.X & "×" & C_ADB.해상도.Y & ")" & vbCrLf & "기기해상도를 변경하여 주세요")
        End If

    End Sub
    ''' <summary>
    ''' A user's close only hides the form. The same instance is reused and shown again by
    ''' 셋_뉴폼로드. A logoff or application exit is let through.
    ''' </summary>
    Private Sub 컨트롤_폼_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason <> CloseReason.UserClosing Then Exit Sub
        Hide()
        e.Cancel = True
    End Sub

    ''' <summary>
    ''' Underline row j sits at y = j*24+21 as a 5×5 box at the left edge.
    ''' </summary>
    Private Sub 컨트롤_폼_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim i As Integer, j As Integer

        For i = 0 To 6
            For j = 0 To 9
                밑줄_영역(i, j) = New Rectangle(0, (j * 24) + 21, 5, 5)
            Next
        Next

    End Sub
    ''' <summary>
    ''' Only this method disposes option controls. 셋_뉴_폼체인지 removes them from the panel without
    ''' disposing them, so they can be re-added for another tab.
    ''' </summary>
    Private Sub 스크립트_데이터_불러오기()
        ' The old set's option controls are released before a new set replaces them.
        For Each 옛컨트롤 In C_스크립.컨트롤변수
            옛컨트롤.Dispose()
        Next
        C_스크립 = New C_MACRO_SET
        ' The file path is the run path, then \SCRIPT\, then the selected name and .ST1. On a
        ' False return, whatever the failed load had put into the set is dropped for a fresh empty
        ' set.
        If C_스크립.스크립_불러오기_루틴(C_실행경로 & "\SCRIPT\" & C_접속폼.스크립트이름_콤보.SelectedItem & ".ST1") = False Then
            C_스크립 = New C_MACRO_SET
        End If
        C_제어폼.매크로확인(C_접속폼.스크립트이름_콤보.SelectedItem)
    End Sub

    ''' <summary>
    ''' Values are loaded before the panel is rebuilt, so controls are shown with their values
    ''' already set. All twelve tab buttons are hidden first and then shown again up to 최대탭.
    ''' </summary>
    Public Sub 셋_뉴_폼로드(Optional ByVal 탭 As Integer = 0)
        Call 셋_뉴_폼_변수값로딩()
        Call 셋_뉴_폼체인지(탭)

        Dim 최대탭 As Integer = 0

        C_제어폼.탭_버튼0.Visible = False : C_제어폼.탭_버튼1.Visible = False : C_제어폼.탭_버튼2.Visible = False
        C_제어폼.탭_버튼3.Visible = False : C_제어폼.탭_버튼4.Visible = False : C_제어폼.탭_버튼5.Visible = False
        C_제어폼.탭_버튼6.Visible = False : C_제어폼.탭_버튼7.Visible = False : C_제어폼.탭_버튼8.Visible = False
        C_제어폼.탭_버튼9.Visible = False : C_제어폼.탭_버튼10.Visible = False : C_제어폼.탭_버튼11.Visible = False

        Dim 넓이계산 As Integer = 0
        ' Index 0 is never counted. With only that control, 최대탭 and 넓이계산 stay 0.
        If C_스크립.컨트롤변수.Count > 1 Then
            For i = 1 To C_스크립.컨트롤변수.Count - 1
                ' 최대탭 is the highest tab number used. Buttons 0 and 1 appear together only when
                ' an option sits on tab 1 or higher, so a single-tab script shows no tab buttons.
                ' Tabs above 11 get no button.
                If 최대탭 <= C_스크립.컨트롤변수(i).탭 Then 최대탭 = C_스크립.컨트롤변수(i).탭
                ' 넓이계산 becomes the largest right edge. A control at X 200 with width 150 gives
                ' 350, and the window then gets 350 + 2*C_창두께 + 52.
                If 넓이계산 < (C_스크립.컨트롤변수(i).위치.X + C_스크립.컨트롤변수(i).위치.Width) Then 넓이계산 = (C_스크립.컨트롤변수(i).위치.X + C_스크립.컨트롤변수(i).위치.Width)
            Next
        End If

        플레이어_메인_폼.레이븐창_확대축소(3, 넓이계산 + C_창두께 * 2 + 52)

        ' Buttons add up in steps: a 최대탭 of 3 shows buttons 0 to 3.
        If 최대탭 > 0 Then
            C_제어폼.탭_버튼0.Visible = True : C_제어폼.탭_버튼1.Visible = True
        End If
        If 최대탭 > 1 Then
            C_제어폼.탭_버튼2.Visible = True
        End If
        If 최대탭 > 2 Then
            C_제어폼.탭_버튼3.Visible = True
        End If
        If 최대탭 > 3 Then
            C_제어폼.탭_버튼4.Visible = True
        End If
        If 최대탭 > 4 Then
            C_제어폼.탭_버튼5.Visible = True
        End If
        If 최대탭 > 5 Then
            C_제어폼.탭_버튼6.Visible = True
        End If
        If 최대탭 > 6 Then
            C_제어폼.탭_버튼7.Visible = True
        End If
        If 최대탭 > 7 Then
            C_제어폼.탭_버튼8.Visible = True
        End If
        If 최대탭 > 8 Then
            C_제어폼.탭_버튼9.Visible = True
        End If
        If 최대탭 > 9 Then
            C_제어폼.탭_버튼10.Visible = True
        End If
        If 최대탭 > 10 Then
            C_제어폼.탭_버튼11.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' The panel stays hidden while it is emptied and refilled and is shown again only at the end.
    ''' Removing index 0 Count times empties it whatever its size.
    ''' </summary>
    Public Sub 셋_뉴_폼체인지(Optional ByVal 탭 As Integer = 0)

        설정_컨트롤_패널.Visible = False

        Try
            For i = 0 To 설정_컨트롤_패널.Controls.Count - 1
                설정_컨트롤_패널.Controls.RemoveAt(0)
            Next
        Catch ex As Exception
        End Try

        ' The tab is changed first, so 선택탭 already holds the new tab when the underlines and the
        ' filter read it.
        Call 탭_체인지(탭)
        ' 컨트롤밑줄 values 0, 1 and 2 pick transparent, half-opaque and opaque white. An index out of
        ' range throws inside the Try, which leaves that line as it was.
        Dim 밑줄색깔(3) As Color
        밑줄색깔(0) = Color.FromArgb(0, 255, 255, 255)
        밑줄색깔(1) = Color.FromArgb(128, 255, 255, 255)
        밑줄색깔(2) = Color.FromArgb(255, 255, 255, 255)

        For i = 0 To 9
            Try
                ' The lines are found by the names 밑줄라인_컨트롤0 to 9. A missing name throws, and only
                ' that row is skipped.
                Me.Controls("밑줄라인_컨트롤" & Trim(i)).Height = 1
                Me.Controls("밑줄라인_컨트롤" & Trim(i)).BackColor = 밑줄색깔(C_스크립.컨트롤밑줄(선택탭, i))

                If C_스크립.컨트롤밑줄(선택탭, i) = 0 Then
                    Me.Controls("밑줄라인_컨트롤" & Trim(i)).Visible = False
                Else
                    Me.Controls("밑줄라인_컨트롤" & Trim(i)).Visible = True
                End If

                ' Row i sits at i*23+22 below the panel's top, so row 2 lands 68 pixels down.
                Me.Controls("밑줄라인_컨트롤" & Trim(i)).Top = (i * 23 + 22) + 설정_컨트롤_패널.Top
            Catch ex As Exception
            End Try
        Next

        설정_컨트롤_패널.Controls.Add(C_스크립.컨트롤변수(0))
        ' Index 0 goes into the panel on every tab but is never shown.
        C_스크립.컨트롤변수(0).Visible = False

        If C_스크립.컨트롤변수.Count > 1 Then
            For i = 1 To C_스크립.컨트롤변수.Count - 1
                ' 테두리 is reset on every option, including those on other tabs, before the current
                ' tab's options are added.
                C_스크립.컨트롤변수(i).테두리 = 0
                If C_스크립.컨트롤변수(i).탭 = 선택탭 Then
                    설정_컨트롤_패널.Controls.Add(C_스크립.컨트롤변수(i))
                    ' An option is positioned only after it is added to the panel, from its stored
                    ' 위치.
                    Call 셋_위치조절(C_스크립.컨트롤변수(i))
                    C_스크립.컨트롤변수(i).셋_오픈컨트롤_셋팅()
                    C_스크립.컨트롤변수(i).활성화 = True
                    C_스크립.컨트롤변수(i).Enabled = True
                    C_스크립.컨트롤변수(i).Visible = True
                End If
            Next
        End If

        설정_컨트롤_패널.Visible = True
    End Sub
    ''' <summary>
    ''' Combo items are filled before the default is selected, because SelectedItem can only match
    ''' an item that is already in the list. A failure on one option skips the rest of that option,
    ''' and the loop goes on.
    ''' </summary>
    Public Sub 셋_뉴_폼_변수값로딩()

        If C_스크립.컨트롤변수.Count > 1 Then
            For i = 1 To C_스크립.컨트롤변수.Count - 1

                If C_스크립.컨트롤변수(i).타입 = 1 Then
                    ' The width that is returned is not used here.
                    Call 셋_리스트목록_하위콤보설정_루틴(C_스크립.컨트롤변수(i), C_스크립.컨트롤변수(i).연동변수)
                End If

                Try
                    If C_스크립.컨트롤변수(i).타입 = 0 Then
                        ' Only the text "1" checks the box; any other 기본값 clears it.
                        C_스크립.컨트롤변수(i).체크_컨트롤.Checked = IIf(C_스크립.컨트롤변수(i).기본값 = "1", True, False)
                    ElseIf C_스크립.컨트롤변수(i).타입 = 1 Then
                        C_스크립.컨트롤변수(i).콤보_컨트롤.SelectedItem = C_스크립.컨트롤변수(i).기본값
                    ElseIf C_스크립.컨트롤변수(i).타입 = 2 Then
                        C_스크립.컨트롤변수(i).텍스트_컨트롤.Text = C_스크립.컨트롤변수(i).기본값
                    ElseIf C_스크립.컨트롤변수(i).타입 = 3 Then
                        ' For type 3, the 설정_옵션_기본값_계산 call that follows copies the node's VALUE
                        ' back into 기본값.
                        C_스크립.컨트롤변수(i).값_컨트롤.Text = C_스크립.컨트롤변수(i).기본값
                    End If
                    Call 설정_옵션_기본값_계산(C_스크립.컨트롤변수(i))
                Catch ex As Exception
                End Try

            Next
        End If
    End Sub

    ''' <summary>
    ''' A failure leaves the control where it was.
    ''' </summary>
    Public Sub 셋_위치조절(ByVal 컨트롤 As 옵션_컨트롤)
        Try
            컨트롤.Left = 컨트롤.위치.X
            컨트롤.Top = 컨트롤.위치.Y
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Copies the current control values into 기본값 and the script nodes without writing a file. The
    ''' start icon is the click box origin plus 10, so a box at (90,190) gives (100,200), the centre
    ''' of the 20×20 box that 좌표오픈_루틴 builds.
    ''' </summary>
    Public Sub 좌표적용_루틴()

        ' Val returns 0 when the label does not start with a number.
        C_제어폼.C_재실행타임 = Val(C_제어폼.재접속시간_라벨.Text)
        C_제어폼.C_시작아이콘위치 = New System.Drawing.Point(C_미리보기폼.마우스클릭좌표.X + 10, C_미리보기폼.마우스클릭좌표.Y + 10)

        If C_스크립.컨트롤변수.Count > 1 Then
            For i = 1 To C_스크립.컨트롤변수.Count - 1
                If C_스크립.컨트롤변수(i).타입 = 0 Then
                    If C_스크립.컨트롤변수(i).체크_컨트롤.Checked Then
                        C_스크립.컨트롤변수(i).기본값 = "1"
                    Else
                        C_스크립.컨트롤변수(i).기본값 = "0"
                    End If

                ElseIf C_스크립.컨트롤변수(i).타입 = 1 Then
                    ' Types 3 and 5 are not read back here; 설정_옵션_기본값_계산 handles them from the
                    ' node side.
                    C_스크립.컨트롤변수(i).기본값 = C_스크립.컨트롤변수(i).콤보_컨트롤.SelectedItem
                ElseIf C_스크립.컨트롤변수(i).타입 = 2 Then
                    C_스크립.컨트롤변수(i).기본값 = C_스크립.컨트롤변수(i).텍스트_컨트롤.Text
                End If

                Call 설정_옵션_기본값_계산(C_스크립.컨트롤변수(i))

            Next
        End If
    End Sub

    Public Sub 좌표저장_루틴()

        C_제어폼.C_재실행타임 = Val(C_제어폼.재접속시간_라벨.Text)
        C_제어폼.C_시작아이콘위치 = New System.Drawing.Point(C_미리보기폼.마우스클릭좌표.X + 10, C_미리보기폼.마우스클릭좌표.Y + 10)

        Dim 바로저장 As String = C_제어폼.C_재실행타임 & vbCrLf & C_제어폼.C_시작아이콘위치.X & vbCrLf & C_제어폼.C_시작아이콘위치.Y & vbCrLf
        바로저장 = 바로저장 & C_제어폼.C_터치위치 & vbCrLf
        바로저장 = 바로저장 & C_제어폼.C_터치폭 & vbCrLf
        바로저장 = 바로저장 & C_제어폼.C_속도 & vbCrLf
        바로저장 = 바로저장 & C_제어폼.C_인식률 & vbCrLf
        바로저장 = 바로저장 & vbCrLf
        바로저장 = 바로저장 & vbCrLf
        바로저장 = 바로저장 & vbCrLf

        ' An option that is not type 0, 1 or 2 still gets an empty line, so later options keep
        ' their line numbers.
        If C_스크립.컨트롤변수.Count > 1 Then
            For i = 1 To C_스크립.컨트롤변수.Count - 1
                If C_스크립.컨트롤변수(i).타입 = 0 Then
                    If C_스크립.컨트롤변수(i).체크_컨트롤.Checked Then
                        바로저장 = 바로저장 & "1"
                    Else
                        바로저장 = 바로저장 & "0"
                    End If

                ElseIf C_스크립.컨트롤변수(i).타입 = 1 Then
                    바로저장 = 바로저장 & C_스크립.컨트롤변수(i).콤보_컨트롤.SelectedItem
                ElseIf C_스크립.컨트롤변수(i).타입 = 2 Then
                    바로저장 = 바로저장 & C_스크립.컨트롤변수(i).텍스트_컨트롤.Text
                End If
                바로저장 = 바로저장 & vbCrLf
            Next
        End If
        Call 설정_저장_루틴(바로저장)
    End Sub


    ''' <summary>
    ''' An empty or whitespace-only setting resets the controls from the script's own defaults
    ''' instead of parsing.
    ''' </summary>
    Public Sub 좌표오픈_루틴()

        Dim 바로열기 As String = 설정_오픈_루틴()

        If Trim(바로열기) <> "" Then
            ' Split gets vbCrLf as a single Char, so it splits on the carriage return only. Each
            ' later piece therefore starts with a line feed, which the Replace calls remove.
            Dim 설정배열() As String = 바로열기.Split(vbCrLf)

            Dim j As Integer = 0
            설정배열(0) = Replace(설정배열(0), vbLf, "")
            설정배열(1) = Replace(설정배열(1), vbLf, "")
            설정배열(2) = Replace(설정배열(2), vbLf, "")

            C_제어폼.C_재실행타임 = Val(설정배열(0))
            C_제어폼.C_시작아이콘위치 = New System.Drawing.Point(Val(설정배열(1)), Val(설정배열(2)))

            ' The preview's click box is rebuilt as a 20×20 square centred on the icon, which is
            ' the reverse of the +10 on save.
            C_미리보기폼.마우스클릭좌표.X = C_제어폼.C_시작아이콘위치.X - 10
            C_미리보기폼.마우스클릭좌표.Y = C_제어폼.C_시작아이콘위치.Y - 10
            C_미리보기폼.마우스클릭좌표.Width = 20
            C_미리보기폼.마우스클릭좌표.Height = 20

            Try
                C_제어폼.C_터치위치 = Val(설정배열(3))
                C_제어폼.C_터치폭 = Val(설정배열(4))
            Catch ex As Exception
            End Try

            C_제어폼.C_속도 = Val(설정배열(5))
            C_제어폼.C_인식률 = Val(설정배열(6))

            j = 10


            Do
                Try
                    설정배열(j) = Replace(설정배열(j), vbLf, "")

                    If C_스크립.컨트롤변수(j - 9).타입 = 0 Then
                        C_스크립.컨트롤변수(j - 9).체크_컨트롤.Checked = IIf(설정배열(j) = "1", True, False)
                        C_스크립.컨트롤변수(j - 9).기본값 = 설정배열(j)
                    ElseIf C_스크립.컨트롤변수(j - 9).타입 = 1 Then
                        ' Combo values are trimmed before matching.
                        C_스크립.컨트롤변수(j - 9).콤보_컨트롤.SelectedItem = Trim(설정배열(j))
                        C_스크립.컨트롤변수(j - 9).기본값 = Trim(설정배열(j))
                    ElseIf C_스크립.컨트롤변수(j - 9).타입 = 2 Then
                        C_스크립.컨트롤변수(j - 9).텍스트_컨트롤.Text = 설정배열(j)
                        C_스크립.컨트롤변수(j - 9).기본값 = 설정배열(j)
                    End If

                    Call 설정_옵션_기본값_계산(C_스크립.컨트롤변수(j - 9))
                    j = j + 1

                Catch ex As Exception
                    Exit Do
                End Try
            Loop

        Else

            ' With no saved settings, a combo whose default is not among its items falls back to
            ' the first item.
            If C_스크립.컨트롤변수.Count > 1 Then
                For i = 1 To C_스크립.컨트롤변수.Count - 1
                    Try
                        If C_스크립.컨트롤변수(i).타입 = 0 Then
                            C_스크립.컨트롤변수(i).체크_컨트롤.Checked = IIf(C_스크립.컨트롤변수(i).기본값 = "1", True, False)
                        ElseIf C_스크립.컨트롤변수(i).타입 = 1 Then
                            C_스크립.컨트롤변수(i).콤보_컨트롤.SelectedItem = C_스크립.컨트롤변수(i).기본값
                            If C_스크립.컨트롤변수(i).콤보_컨트롤.SelectedIndex < 0 Then C_스크립.컨트롤변수(i).콤보_컨트롤.SelectedIndex = 0
                        ElseIf C_스크립.컨트롤변수(i).타입 = 2 Then
                            C_스크립.컨트롤변수(i).텍스트_컨트롤.Text = C_스크립.컨트롤변수(i).기본값
                        End If

                    Catch ex As Exception
                    End Try
                    ' This is outside the Try, so the node is updated even when setting the
                    ' control failed.
                    Call 설정_옵션_기본값_계산(C_스크립.컨트롤변수(i))
                Next
            End If
        End If

        ' The phone's resolution and the setting's touch strip are known here: the image window cuts as a run does.
        Call 좌표해상도조절()
        Call 설정_리스트출력_루틴()
    End Sub

    ''' <summary>
    ''' A touch position of 0 or less uses the full screen. A position of 1 takes the strip off the
    ''' height, and 2 takes it off the width. Any other value keeps the old 게임해상도 but still
    ''' recomputes the centre. For example, 1280×720 with position 1 and width 80 gives 1280×640 and
    ''' a centre of (640,320).
    ''' </summary>
    Public Sub 좌표해상도조절()
        If C_제어폼.C_터치위치 <= 0 Then
            게임해상도.X = C_ADB.해상도.X
            게임해상도.Y = C_ADB.해상도.Y

        ElseIf C_제어폼.C_터치위치 = 1 Then
            게임해상도.X = C_ADB.해상도.X
            게임해상도.Y = C_ADB.해상도.Y - C_제어폼.C_터치폭
        ElseIf C_제어폼.C_터치위치 = 2 Then
            게임해상도.X = C_ADB.해상도.X - C_제어폼.C_터치폭
            게임해상도.Y = C_ADB.해상도.Y
        End If

        센터좌표 = New Point(게임해상도.X \ 2, 게임해상도.Y \ 2)
    End Sub
    Public Sub 설정_리스트출력_루틴()

        Dim 기기정보 As String = ""
        기기정보 = 가상에뮬_선택.기기이름 & " (" & C_ADB.해상도.X & "×" & C_ADB.해상도.Y & ")"

        ' The labels and the speed and recognition routines are refreshed only when the selected
        ' setting name is not that literal.
        If Trim(C_선택셋팅파일명) <> "다중설정사용" Then
            플레이어_메인_폼.상황_라벨.Text = 기기정보
            C_제어폼.재접속시간_라벨.Text = Trim(C_제어폼.C_재실행타임)
            C_제어폼.스피드_조정_루틴(0)
            C_제어폼.인식률_조정_루틴(0)
        End If

    End Sub


    ''' <summary>
    ''' The node is looked up by 연동변수, first in the coordinate tree and then in the image tree. If
    ''' neither lookup succeeds, nothing changes. Types 0 and 2 push 기본값 to VALUE. Type 1 stores the
    ''' item text in VAL1 and the index in VALUE. Type 3 pulls VALUE into 기본값, type 5 takes a clone
    ''' of the node's image, and type 4 is left alone.
    ''' </summary>
    Public Sub 설정_옵션_기본값_계산(ByVal 컨트롤 As 옵션_컨트롤)
        Dim node As L_TREENode

        Try
            Dim A As String = C_스크립.좌표변수.Nodes(컨트롤.연동변수).Name
            node = C_스크립.좌표변수.Nodes(컨트롤.연동변수)
        Catch ex As Exception
            Try
                Dim A As String = C_스크립.이미지변수.Nodes(컨트롤.연동변수).Name
                node = C_스크립.이미지변수.Nodes(컨트롤.연동변수)
            Catch ex2 As Exception
                Exit Sub
            End Try
        End Try

        Try
            If 컨트롤.타입 <> 4 Then
                If 컨트롤.타입 = 0 Then
                    node.VALUE = 컨트롤.기본값

                ElseIf 컨트롤.타입 = 1 Then
                    node.VAL1 = 컨트롤.콤보_컨트롤.SelectedItem
                    node.VALUE = 컨트롤.콤보_컨트롤.SelectedIndex

                ElseIf 컨트롤.타입 = 2 Then
                    node.VALUE = 컨트롤.기본값

                ElseIf 컨트롤.타입 = 3 Then
                    컨트롤.기본값 = node.VALUE

                ElseIf 컨트롤.타입 = 5 Then
                    Try
                        컨트롤.비트맵 = node.IMG.Clone
                    Catch ex As Exception
                    End Try
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Fills the combo with the node's child names, trimmed. It returns 12 pixels per character of
    ''' the longest name, so a 5-character name gives 60. A node with no children gives 0, and a
    ''' node that is not found or an error gives 30.
    ''' </summary>
    Public Function 셋_리스트목록_하위콤보설정_루틴(ByVal 컨트롤 As 옵션_컨트롤, ByVal 노드명 As String) As Integer
        Dim 최대글자크기 As Integer = 0
        컨트롤.콤보_컨트롤.Items.Clear()
        Dim 폭길이 As Integer

        Dim 글자크기 As Integer
        Dim node As L_TREENode
        Try
            Dim A As String = C_스크립.좌표변수.Nodes(노드명).Name
            node = C_스크립.좌표변수.Nodes(노드명)
        Catch ex As Exception
            Try
                Dim A As String = C_스크립.이미지변수.Nodes(노드명).Name
                node = C_스크립.이미지변수.Nodes(노드명)
            Catch ex2 As Exception
                폭길이 = 30
                Return 폭길이
            End Try
        End Try

        Try
            For i = 0 To node.Nodes.Count - 1
                컨트롤.콤보_컨트롤.Items.Add(Trim(node.Nodes(i).Name))
                글자크기 = Len(Trim(node.Nodes(i).Name))
                If 최대글자크기 < 글자크기 Then 최대글자크기 = 글자크기
            Next
            폭길이 = (최대글자크기 * 12)
        Catch ex As Exception
            폭길이 = 30
        End Try

        Return 폭길이
    End Function

    ''' <summary>
    ''' All twelve images are cleared, and then the selected button shows its ErrorImage as the
    ''' highlight. A tab number above 11 leaves every button plain.
    ''' </summary>
    Private Sub 탭_체인지(ByVal 번호 As Integer)

        선택탭 = 번호
        C_제어폼.탭_버튼0.Image = Nothing : C_제어폼.탭_버튼1.Image = Nothing
        C_제어폼.탭_버튼2.Image = Nothing : C_제어폼.탭_버튼3.Image = Nothing
        C_제어폼.탭_버튼4.Image = Nothing : C_제어폼.탭_버튼5.Image = Nothing
        C_제어폼.탭_버튼6.Image = Nothing : C_제어폼.탭_버튼7.Image = Nothing
        C_제어폼.탭_버튼8.Image = Nothing : C_제어폼.탭_버튼9.Image = Nothing
        C_제어폼.탭_버튼10.Image = Nothing : C_제어폼.탭_버튼11.Image = Nothing

        If 선택탭 = 0 Then
            C_제어폼.탭_버튼0.Image = C_제어폼.탭_버튼0.ErrorImage
        ElseIf 선택탭 = 1 Then
            C_제어폼.탭_버튼1.Image = C_제어폼.탭_버튼1.ErrorImage
        ElseIf 선택탭 = 2 Then
            C_제어폼.탭_버튼2.Image = C_제어폼.탭_버튼2.ErrorImage
        ElseIf 선택탭 = 3 Then
            C_제어폼.탭_버튼3.Image = C_제어폼.탭_버튼3.ErrorImage
        ElseIf 선택탭 = 4 Then
            C_제어폼.탭_버튼4.Image = C_제어폼.탭_버튼4.ErrorImage
        ElseIf 선택탭 = 5 Then
            C_제어폼.탭_버튼5.Image = C_제어폼.탭_버튼5.ErrorImage
        ElseIf 선택탭 = 6 Then
            C_제어폼.탭_버튼6.Image = C_제어폼.탭_버튼6.ErrorImage
        ElseIf 선택탭 = 7 Then
            C_제어폼.탭_버튼7.Image = C_제어폼.탭_버튼7.ErrorImage
        ElseIf 선택탭 = 8 Then
            C_제어폼.탭_버튼8.Image = C_제어폼.탭_버튼8.ErrorImage
        ElseIf 선택탭 = 9 Then
            C_제어폼.탭_버튼9.Image = C_제어폼.탭_버튼9.ErrorImage
        ElseIf 선택탭 = 10 Then
            C_제어폼.탭_버튼10.Image = C_제어폼.탭_버튼10.ErrorImage
        ElseIf 선택탭 = 11 Then
            C_제어폼.탭_버튼11.Image = C_제어폼.탭_버튼11.ErrorImage
        End If

    End Sub

    ''' <summary>
    ''' Scales an x value from the 800-wide base to 게임해상도 and rounds to the nearest Integer. At a
    ''' width of 1280, 400 becomes 640.
    ''' </summary>
    Private Function XX(ByVal 값 As Integer) As Integer
        Return 값 * (C_컨트롤폼.게임해상도.X / 800)
    End Function

    ''' <summary>
    ''' Same as XX for the 480-high base. At a height of 640, 240 becomes 320.
    ''' </summary>
    Private Function YY(ByVal 값 As Integer) As Integer
        Return 값 * (C_컨트롤폼.게임해상도.Y / 480)
    End Function

    Private Sub 설정_컨트롤_패널_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles 설정_컨트롤_패널.Paint

    End Sub

    Private Sub 밑줄라인_컨트롤1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 밑줄라인_컨트롤1.Click

    End Sub

    Private Sub 밑줄라인_컨트롤2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 밑줄라인_컨트롤2.Click

    End Sub

    Private Sub 밑줄라인_컨트롤3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 밑줄라인_컨트롤3.Click

    End Sub

    Private Sub 컨트롤_테두리_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 컨트롤_테두리.Click

    End Sub
End Class
