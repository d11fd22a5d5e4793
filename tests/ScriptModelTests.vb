''' <summary>
''' The script model: the example script through the connect screen, the control panel and
''' the setting buttons, then the rules of C_MACRO_SET.
''' </summary>
<TestFixture>
Public Class 스크립모델Tests
    Private ReadOnly 스크립폴더 As String = Path.Combine(C_실행경로, "SCRIPT")
    Private ReadOnly 예제 As String = Path.Combine(C_실행경로, "SCRIPT", "데모게임.ST1")
    Private ReadOnly 설정폴더 As String = Path.Combine(C_실행경로, "SET")
    ''' <summary>
    ''' Passed to 배열검색2노드_루틴, which sets it: 1 after finding 확인버튼 and 0 after a failed search.
    ''' </summary>
    Private KET As Integer

    ''' <summary>Back to the connect screen if need be, then 스크립 and USB 연결 on the stand-in phone.</summary>
    Private Sub USB연결(Optional ByVal 스크립 As String = "데모게임")
        ' Leaves the work window when it is open, so that the connect screen's controls are the
        ' ones being used.
        If 메인.제어폼_패널.Visible Then 클릭(메인.작업창_종료_버튼)
        C_접속폼.스크립트이름_콤보.SelectedItem = 스크립
        For Each 줄 As DataGridViewRow In C_접속폼.디바이스_리스트_뷰.Rows
            If 줄.Cells(0).Value = "EMU0001" Then 줄.Selected = True
        Next
        클릭(C_접속폼.USB연결_라벨)
        클릭(C_접속폼.메세지_오케이_버튼)
        Assert.IsTrue(대기(Function() 메인.제어폼_패널.Visible, 15000), "USB 연결")
    End Sub

    Private Sub 설정지우기()
        ' Makes the folder first, so GetFiles does not throw when it is missing. Only .DMS files
        ' are removed.
        Directory.CreateDirectory(설정폴더)
        For Each 파일 In Directory.GetFiles(설정폴더, "*.DMS")
            File.Delete(파일)
        Next
    End Sub

    Private Function 임시스크립(ByVal 이름 As String, ByVal 줄들 As IEnumerable(Of String)) As String
        Dim 경로 As String = Path.Combine(Path.GetTempPath(), 이름 & ".ST1")
        ' Joins with CRLF and ends with a trailing CRLF, then returns the temporary path.
        File.WriteAllText(경로, String.Join(vbCrLf, 줄들) & vbCrLf)
        Return 경로
    End Function

    Private Function 예제줄() As String()
        Return File.ReadAllLines(예제)
    End Function

    ''' <summary>
    ''' Connects a copy of the example named 이름 whose lines 바꾸기 changed, runs 확인, then goes back
    ''' to the example and drops the copy.
    ''' </summary>
    Private Sub 바꾼_스크립트로(ByVal 이름 As String, ByVal 바꾸기 As Action(Of String()), ByVal 확인 As Action)
        ' 바꾸기 edits this array in place before it is saved under the new name.
        Dim 줄 = 예제줄()
        바꾸기(줄)
        File.WriteAllLines(Path.Combine(스크립폴더, 이름 & ".ST1"), 줄)
        Try
            클릭(C_접속폼.스크립트재검색_라벨)
            USB연결(이름)
            확인()
        Finally
            ' Runs even when 확인 fails: the copy is dropped and the demo is reconnected, so later
            ' tests find the example connected.
            File.Delete(Path.Combine(스크립폴더, 이름 & ".ST1"))
            USB연결()
            클릭(C_접속폼.스크립트재검색_라벨)
        End Try
    End Sub

    ' ---- jobs, through the program's forms ----

    <Test>
    Public Sub 목록은_숨김을_빼고_고르면_그림_아이콘_제작자를_보이며_재검색은_선택을_지킨다()
        Dim 머리 = 예제줄().Take(12).ToArray
        머리(11) = "홍길동"
        File.WriteAllLines(Path.Combine(스크립폴더, "다른게임.ST1"), 머리)
        File.Copy(예제, Path.Combine(스크립폴더, "샘플게임.ST1"), True)
        File.Copy(예제, Path.Combine(스크립폴더, "SCRIPT.ST1"), True)
        Call New Bitmap(20, 20).Save(Path.Combine(스크립폴더, "다른게임_MAIN.PNG"), Imaging.ImageFormat.Png)
        Using 파일 = File.Create(Path.Combine(스크립폴더, "다른게임.ICO"))
            C_제어폼.Icon.Save(파일)
        End Using
        Try
            C_접속폼.스크립트이름_콤보.SelectedItem = "데모게임"
            클릭(C_접속폼.스크립트재검색_라벨)
            ' 샘플게임 and SCRIPT are exact copies of the example, yet they stay out of the list.
            CollectionAssert.AreEquivalent({"다른게임", "데모게임"}, C_접속폼.스크립트이름_콤보.Items)
            Assert.AreEqual("데모게임", C_접속폼.스크립트이름_콤보.SelectedItem)
            ' The credit is the author line plus 버전. The example's own author line gives
            ' "sysanex".
            Assert.AreEqual("sysanex" & 버전, 메인.제작자)
            Assert.IsNull(메인.플레이어_폼_배경색_바탕.Image)

            C_접속폼.스크립트이름_콤보.SelectedItem = "다른게임"
            Assert.AreEqual("홍길동" & 버전, 메인.제작자)
            Assert.IsNotNull(메인.플레이어_폼_배경색_바탕.Image)
            ' An .ICO named after the script becomes the main window's icon.
            Assert.AreNotSame(C_제어폼.Icon, 메인.Icon)
            클릭(C_접속폼.스크립트재검색_라벨)
            ' Rescanning keeps the script that was selected.
            Assert.AreEqual("다른게임", C_접속폼.스크립트이름_콤보.SelectedItem)
        Finally
            For Each 이름 In {"다른게임.ST1", "샘플게임.ST1", "SCRIPT.ST1", "다른게임_MAIN.PNG", "다른게임.ICO"}
                File.Delete(Path.Combine(스크립폴더, 이름))
            Next
            클릭(C_접속폼.스크립트재검색_라벨)
            C_접속폼.스크립트이름_콤보.SelectedItem = "데모게임"
        End Try
    End Sub

    <Test>
    Public Sub 연결하면_제목_0번탭_옵션_탭버튼_밑줄_창폭_콤보목록이_스크립트를_따른다()
        USB연결()
        Dim 옵션 = C_스크립.컨트롤변수
        Dim 패널 = C_컨트롤폼.설정_컨트롤_패널
        Assert.AreEqual("데모게임 For sysanex", 메인.Text)
        ' Thirteen options in all. The loop starts at 1, so index 0 is not checked here.
        Assert.AreEqual(13, 옵션.Count)
        For i = 1 To 12
            ' Only tab-0 options sit on the panel, each at its stored 위치.
            Assert.AreEqual(옵션(i).탭 = 0, 패널.Controls.Contains(옵션(i)), "옵션 " & i)
            If 옵션(i).탭 = 0 Then Assert.AreEqual(옵션(i).위치, 옵션(i).Bounds, "옵션 " & i)
        Next
        Assert.IsTrue(옵션(2).Controls.Contains(옵션(2).체크_컨트롤))
        Assert.IsTrue(옵션(4).Controls.Contains(옵션(4).텍스트_컨트롤))
        Assert.AreEqual(1, 옵션(1).Controls.Count)
        Assert.IsTrue(C_제어폼.탭_버튼0.Visible And C_제어폼.탭_버튼1.Visible)
        Assert.IsFalse(C_제어폼.탭_버튼2.Visible)
        Assert.AreEqual(Color.FromArgb(255, 255, 255, 255), C_컨트롤폼.밑줄라인_컨트롤0.BackColor)
        ' Underline 0 is opaque white; underline 3 is half transparent, with alpha 128.
        Assert.AreEqual(128, C_컨트롤폼.밑줄라인_컨트롤3.BackColor.A)
        Assert.IsTrue(C_컨트롤폼.밑줄라인_컨트롤3.Visible)
        Assert.IsFalse(C_컨트롤폼.밑줄라인_컨트롤4.Visible)
        ' The form's width follows the rule 500 plus two borders plus 52.
        Assert.AreEqual(500 + C_창두께 * 2 + 52, 메인.Width)
        CollectionAssert.AreEqual({"쉬움", "보통", "어려움"}, 옵션(3).콤보_컨트롤.Items)
        Assert.AreEqual("보통", 옵션(3).콤보_컨트롤.SelectedItem)
        CollectionAssert.AreEqual({"빨강버튼", "시작버튼", "노랑버튼", "더하기버튼"}, 옵션(9).콤보_컨트롤.Items)

        클릭(C_제어폼.탭_버튼1)
        Assert.IsTrue(패널.Controls.Contains(옵션(12)))
        Assert.IsFalse(패널.Controls.Contains(옵션(2)))
        Assert.IsFalse(C_컨트롤폼.밑줄라인_컨트롤3.Visible)
        클릭(C_제어폼.탭_버튼0)
        Assert.IsTrue(패널.Controls.Contains(옵션(2)))
    End Sub

    <Test>
    Public Sub 해상도가_다른_스크립트로_연결하면_두_해상도를_알린다()
        메시지들.Clear()
        바꾼_스크립트로("큰화면", Sub(줄) 줄(2) = "1280,720",
            Sub() Assert.IsTrue(대기(Function() 메시지들.Any(Function(m) m.Contains("1280×720") And m.Contains("800×480"))), String.Join("|", 메시지들)))
    End Sub

    <Test>
    Public Sub 설정은_추가_저장_다시읽기_삭제되고_마지막_선택이_다음_연결에_돌아온다()
        설정지우기()
        USB연결()
        Dim 콤보 = C_제어폼.셋팅_선택_콤보
        Dim 옵션 = C_스크립.컨트롤변수
        ' With no files, 기본설정 is the only entry.
        CollectionAssert.AreEqual({"기본설정"}, 콤보.Items)
        Try
            ' Two settings, every option type on both tabs: 0 check, 1 combo, 2 text; 3, 4, 5 keep empty lines.
            For Each 값 In {New String() {"사냥", "0", "어려움", "홍길동", "1", "노랑버튼", "7"},
                            New String() {"채집", "1", "쉬움", "임꺽정", "0", "빨강버튼", "2"}}
                클릭(C_제어폼.셋팅_추가_버튼)
                ' The new name is typed into the label, and the confirm button then creates and
                ' selects it.
                C_제어폼.셋팅_추가_이름_라벨.Text = 값(0)
                클릭(C_제어폼.셋팅_확인_버튼)
                Assert.AreEqual(값(0), 콤보.SelectedItem)
                옵션(2).체크_컨트롤.Checked = (값(1) = "1")
                옵션(3).콤보_컨트롤.SelectedItem = 값(2)
                옵션(4).텍스트_컨트롤.Text = 값(3)
                옵션(8).체크_컨트롤.Checked = (값(4) = "1")
                옵션(9).콤보_컨트롤.SelectedItem = 값(5)
                옵션(10).텍스트_컨트롤.Text = 값(6)
                C_제어폼.재접속시간_라벨.Text = "30"
                클릭(C_제어폼.셋팅_저장_버튼)
                Dim 아이콘 = C_제어폼.C_시작아이콘위치
                CollectionAssert.AreEqual(New String() {"30", 아이콘.X, 아이콘.Y, C_제어폼.C_터치위치, C_제어폼.C_터치폭, C_제어폼.C_속도, C_제어폼.C_인식률, "", "", "",
                                           "", 값(1), 값(2), 값(3), "", "", "", 값(4), 값(5), 값(6), "", "", ""},
                                          File.ReadAllText(Path.Combine(설정폴더, 값(0) & ".DMS")).Split({vbCrLf}, StringSplitOptions.None))
            Next

            메시지들.Clear()
            클릭(C_제어폼.셋팅_추가_버튼)
            C_제어폼.셋팅_추가_이름_라벨.Text = "사냥"
            클릭(C_제어폼.셋팅_확인_버튼)
            ' A duplicate name is refused with this message, and cancel leaves the list unchanged.
            Assert.IsTrue(대기(Function() 메시지들.Contains("동일이름이 있습니다. 다시 입력하세요")))
            클릭(C_제어폼.셋팅_취소_버튼)

            C_제어폼.셋팅파일리스트_검색_루틴()
            콤보.SelectedItem = "사냥"
            Assert.IsFalse(옵션(2).체크_컨트롤.Checked)
            Assert.AreEqual("어려움", 옵션(3).콤보_컨트롤.SelectedItem)
            Assert.AreEqual("홍길동", 옵션(4).텍스트_컨트롤.Text)
            Assert.AreEqual("노랑버튼", 옵션(9).콤보_컨트롤.SelectedItem)
            콤보.SelectedItem = "채집"
            Assert.IsTrue(옵션(2).체크_컨트롤.Checked)
            Assert.AreEqual("임꺽정", 옵션(4).텍스트_컨트롤.Text)
            Assert.AreEqual("2", 옵션(10).텍스트_컨트롤.Text)

            ' Reconnecting restores the setting chosen last, 채집.
            USB연결()
            Assert.AreEqual("채집", 콤보.SelectedItem)

            응답 = DialogResult.Yes
            메시지들.Clear()
            클릭(C_제어폼.셋팅_삭제_버튼)
            응답 = DialogResult.OK
            CollectionAssert.Contains(메시지들, "설정파일을 삭제하시겠습니까?")
            Assert.IsFalse(File.Exists(Path.Combine(설정폴더, "채집.DMS")))
            CollectionAssert.DoesNotContain(콤보.Items, "채집")
        Finally
            응답 = DialogResult.OK
            설정지우기()
        End Try
    End Sub

    <Test>
    Public Sub 다중설정은_체크한_파일로_목록을_만들고_위아래로_순서를_바꾸며_없으면_시작을_막는다()
        설정지우기()
        File.WriteAllText(Path.Combine(설정폴더, "가.DMS"), "")
        File.WriteAllText(Path.Combine(설정폴더, "나.DMS"), "")
        USB연결()
        Dim 콤보 = C_제어폼.셋팅_선택_콤보
        Dim 목록 = C_제어폼.셋팅_선택_리스트뷰
        Try
            콤보.SelectedItem = "다중설정사용"
            Assert.IsTrue(C_제어폼.셋팅_다중설정_버튼.Visible)
            ' Start is disabled while the multi list is empty.
            Assert.IsFalse(C_제어폼.오토시작_버튼.Enabled)
            클릭(C_제어폼.셋팅_다중설정_버튼)
            Assert.IsTrue(C_제어폼.설정다중_패널.Visible)
            Dim 첫째 As String = 목록.Items(0).SubItems(1).Text, 둘째 As String = 목록.Items(1).SubItems(1).Text

            목록.Items(0).Checked = True
            목록.Items(1).Checked = True
            ' The list follows the order of the checked rows.
            CollectionAssert.AreEqual({첫째, 둘째}, C_다중파일리스트)
            Assert.IsTrue(C_제어폼.오토시작_버튼.Enabled)
            목록.Items(1).Selected = True
            클릭(C_제어폼.셋팅_업_버튼)
            CollectionAssert.AreEqual({둘째, 첫째}, C_다중파일리스트)
            클릭(C_제어폼.셋팅_다운_버튼)
            CollectionAssert.AreEqual({첫째, 둘째}, C_다중파일리스트)

            목록.Items(0).Checked = False
            목록.Items(1).Checked = False
            Assert.AreEqual(0, C_다중파일리스트.Count)
            Assert.IsFalse(C_제어폼.오토시작_버튼.Enabled)
        Finally
            클릭(C_제어폼.셋팅_닫기_버튼)
            설정지우기()
            C_제어폼.셋팅파일리스트_검색_루틴()
        End Try
    End Sub

    <Test>
    Public Sub 설정이_51개를_넘거나_저장된_번호가_목록_밖이어도_목록을_읽는다()
        USB연결()
        설정지우기()
        For i = 1 To 55 : File.WriteAllText(Path.Combine(설정폴더, "설정" & i & ".DMS"), "") : Next
        Dim 콤보 = C_제어폼.셋팅_선택_콤보
        Try
            C_제어폼.셋팅파일리스트_검색_루틴()
            ' Every file is read past 51, giving 56 entries for 55 files.
            Assert.AreEqual(56, 콤보.Items.Count)
            콤보.SelectedIndex = 50
            클릭(C_제어폼.셋팅_추가_버튼)
            C_제어폼.셋팅_추가_이름_라벨.Text = "기본설정"
            클릭(C_제어폼.셋팅_확인_버튼)
            ' Adding the existing name 기본설정 leaves the count at 56.
            Assert.AreEqual(56, C_제어폼.셋팅_선택_리스트뷰.Items.Count)
            For i = 1 To 55 : File.Delete(Path.Combine(설정폴더, "설정" & i & ".DMS")) : Next
            C_제어폼.셋팅파일리스트_검색_루틴()
            ' The stored index 50 now lies outside the list, so the selection falls back to 기본설정.
            Assert.AreEqual("기본설정", 콤보.SelectedItem)
        Finally
            설정지우기()
            C_제어폼.셋팅파일리스트_검색_루틴()
        End Try
    End Sub

    <Test>
    Public Sub 작업폴더가_달라도_없는_SET_폴더를_프로그램_폴더에_만들고_설정을_추가한다()
        USB연결()
        Dim 작업폴더 As String = Environment.CurrentDirectory
        Try
            ' The current directory points elsewhere, so the SET folder must be found through the
            ' program folder.
            Environment.CurrentDirectory = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "다른작업폴더")).FullName
            For Each 이름 In {"가", "나"}
                클릭(C_제어폼.셋팅_추가_버튼)
                C_제어폼.셋팅_추가_이름_라벨.Text = 이름
                ' Deleting the folder before each confirm makes adding a setting create it again,
                ' both through the button and through Enter.
                Directory.Delete(설정폴더, True)
                If 이름 = "가" Then 클릭(C_제어폼.셋팅_확인_버튼) Else 키(C_제어폼.셋팅_추가_이름_라벨, Keys.Enter)
                Assert.IsTrue(File.Exists(Path.Combine(설정폴더, 이름 & ".DMS")))
            Next
        Finally
            Environment.CurrentDirectory = 작업폴더
            설정지우기()
            C_제어폼.셋팅파일리스트_검색_루틴()
        End Try
    End Sub

    <Test>
    Public Sub 속도와_인식률_버튼은_범위_안에서_그림과_값을_바꾼다()
        ' Large negative amounts bring speed and added recognition to their lowest values before
        ' counting.
        C_제어폼.스피드_조정_루틴(-9)
        C_제어폼.인식률_조정_루틴(-99)
        Dim 그림 As Image = C_제어폼.스피드_버튼.Image
        클릭(C_제어폼.스피드_다운_버튼)
        Assert.AreEqual(1, C_플레이어_실행폼.C_속도)
        Assert.AreNotSame(그림, C_제어폼.스피드_버튼.Image)
        For i = 1 To 5 : 클릭(C_제어폼.스피드_다운_버튼) : Next
        ' Five more down clicks stop at 4, and one up click gives 3.
        Assert.AreEqual(4, C_플레이어_실행폼.C_속도)
        클릭(C_제어폼.스피드_업_버튼)
        Assert.AreEqual(3, C_플레이어_실행폼.C_속도)

        그림 = C_제어폼.인식률_버튼.Image
        클릭(C_제어폼.인식률_다운_버튼)
        Assert.AreEqual(2, C_추가인식률)
        Assert.AreNotSame(그림, C_제어폼.인식률_버튼.Image)
        For i = 1 To 6 : 클릭(C_제어폼.인식률_다운_버튼) : Next
        ' Recognition moves in steps of 2 and stops at 10; one up click gives 8.
        Assert.AreEqual(10, C_추가인식률)
        클릭(C_제어폼.인식률_업_버튼)
        Assert.AreEqual(8, C_추가인식률)
        C_제어폼.스피드_조정_루틴(-9)
        C_제어폼.인식률_조정_루틴(-99)
    End Sub

    <Test>
    Public Sub 채팅없는_스크립트는_채팅버튼을_끄고_채팅주소는_페이지의_틀에_담긴다()
        USB연결()
        Assert.IsFalse(C_제어폼.채팅창_보기_버튼.Enabled)

        Dim 줄 = 예제줄()
        줄(6) = "1"
        줄(7) = "http://chat.example/방?a=1&b=2"
        Dim 채팅 As New C_MACRO_SET
        Assert.IsTrue(채팅.스크립_불러오기_루틴(임시스크립("채팅", 줄)))
        Assert.AreEqual(1, 채팅.스크립채팅)
        ' 웹페이지생성2 uses the global C_스크립, so it is swapped for the loaded copy and restored in
        ' Finally.
        Dim 원래 = C_스크립, 페이지 As String = ""
        C_스크립 = 채팅
        Try
            웹페이지생성2(3, 페이지)
        Finally
            C_스크립 = 원래
        End Try
        ' The & in the address is written as &amp; inside the iframe's src.
        StringAssert.Contains("<iframe src=""http://chat.example/방?a=1&amp;b=2""", 페이지)
    End Sub

    <Test>
    Public Sub 채팅_스크립트도_끝까지_연결되고_채팅버튼은_브라우저와_옵션판을_바꾼다()
        바꾼_스크립트로("채팅게임",
            Sub(줄)
                줄(6) = "1"
                줄(7) = "http://chat.example/방"
            End Sub,
            Sub()
                ' Title, options, then the setting's device line (설정_리스트출력_루틴) over "USB 연결 성공".
                Assert.AreEqual("데모게임 For sysanex", 메인.Text)
                Assert.IsTrue(C_컨트롤폼.설정_컨트롤_패널.Controls.Contains(C_스크립.컨트롤변수(2)))
                ' The status line ends with the phone's resolution.
                StringAssert.EndsWith("(800×480)", 메인.상황_라벨.Text)
                Assert.IsTrue(C_제어폼.채팅창_보기_버튼.Enabled)
                클릭(C_제어폼.채팅창_보기_버튼)
                ' The chat button switches between the browser and the option form, one hiding the
                ' other.
                Assert.IsTrue(C_플레이어_브라우저폼.Visible And Not C_컨트롤폼.Visible)
                클릭(C_제어폼.채팅창_보기_버튼)
                Assert.IsTrue(C_컨트롤폼.Visible And Not C_플레이어_브라우저폼.Visible)
            End Sub)
    End Sub

    <Test>
    Public Sub 값표시와_그림_옵션은_연결된_노드의_값과_그림을_보인다()
        USB연결()
        Dim 옵션 = C_스크립.컨트롤변수
        Dim 그림 = C_스크립.배열검색2노드_루틴("점표시", "0", KET, -99).IMG
        ' The picture option shows the image of its bound node 점표시, checked by size and by the
        ' pixel at (40,40).
        Assert.AreEqual(그림.Size, 옵션(6).비트맵.Size)
        Assert.AreEqual(그림.GetPixel(40, 40), 옵션(6).비트맵.GetPixel(40, 40))

        C_스크립.배열검색2노드_루틴("점수", "0", KET, -99).VALUE = "7"
        옵션(10).텍스트_컨트롤.Text = "5"
        ' 좌표적용_루틴 refreshes the value controls: option 5 shows the node 점수 and option 11 shows 5.
        C_컨트롤폼.좌표적용_루틴()
        Assert.AreEqual("7", 옵션(5).값_컨트롤.Text)
        Assert.AreEqual("5", 옵션(11).값_컨트롤.Text)
    End Sub

    ' ---- rules of C_MACRO_SET ----

    <Test>
    Public Sub 불러오기는_머리말과_각_기록을_읽고_부모에_잇는다()
        Dim 스크립 As New C_MACRO_SET
        Assert.IsTrue(스크립.스크립_불러오기_루틴(예제))
        Assert.AreEqual("데모게임|DM|{X=800,Y=480}|0|0|{X=100,Y=100}|0|", String.Join("|", 스크립.게임명, 스크립.게임이니셜, 스크립.스크립해상도,
                        스크립.스크립비율, 스크립.스크립스타일, 스크립.스크립시작아이콘, 스크립.스크립채팅, 스크립.채팅주소))

        Dim 메뉴 As L_TREENode = 스크립.좌표변수.Nodes("메뉴")
        Dim 확인 As L_TREENode = 메뉴.Nodes("하단바").Nodes("확인버튼")
        ' Levels count from the tree root, so 확인버튼 sits two levels under 메뉴.
        Assert.AreEqual(1, 메뉴.Level)
        Assert.AreEqual(3, 확인.Level)
        Assert.AreEqual(New Rectangle(340, 380, 50, 20), 확인.XYWH)
        Dim 난이도 As L_TREENode = 스크립.좌표변수.Nodes("난이도")
        Assert.AreEqual("1|보통|3", String.Join("|", 난이도.VALUE, 난이도.VAL1, 난이도.Nodes.Count))

        Dim 버튼들 As L_TREENode = 스크립.이미지변수.Nodes("버튼들")
        Dim 시작 As L_TREENode = 버튼들.Nodes("시작버튼")
        ' A group node such as 버튼들 carries no image of its own.
        Assert.IsNull(버튼들.IMG)
        Assert.AreEqual(2, 시작.Level)
        Assert.AreEqual(New Size(80, 80), 시작.IMG.Size)
        Assert.AreEqual(90, 시작.IMG_RATE)
        Assert.AreEqual(2, CType(스크립.이미지변수.Nodes("보라링"), L_TREENode).XYDEF2)

        Dim 그림옵션 = 스크립.컨트롤변수(6)
        Assert.AreEqual("5|0|점표시|점 표시", String.Join("|", 그림옵션.타입, 그림옵션.탭, 그림옵션.연동변수, 그림옵션.Text))
        Assert.AreEqual(New Rectangle(220, 23, 150, 67), 그림옵션.위치)
        Assert.AreEqual("보통", 스크립.컨트롤변수(3).기본값)
        Assert.AreEqual({2, 1, 0}, {스크립.컨트롤밑줄(0, 0), 스크립.컨트롤밑줄(1, 2), 스크립.컨트롤밑줄(1, 3)})
        Assert.AreEqual(12, 스크립.스텝변수.Count)
        ' A stored step has seven fields; its failure target here is 끝.
        Assert.AreEqual({"시작버튼찾기", "스샷", "시작버튼", "", "1", "", "끝"}, 스크립.스텝변수(1))
    End Sub

    <Test>
    Public Sub 없거나_깨진_파일은_거짓이다()
        Dim 머리 = 예제줄().Take(12).ToArray
        Dim 짧은머리 = 머리.Take(11)
        Dim 틀린해상도 = 머리.ToArray : 틀린해상도(2) = "800x480"
        ' The files break in these ways: the header is one line short; the resolution uses x
        ' instead of a comma; a parent is unknown; a numeric field holds text; an image record has
        ' image data that cannot be read; a step has only three fields; or a record kind is
        ' unknown.
        Dim 깨진것 = {짧은머리, 틀린해상도,
                      머리.Concat({"좌표↔가↔없는부모↔0↔0↔0↔0↔↔"}), 머리.Concat({"좌표↔가↔↔0↔0↔0↔영↔↔"}),
                      머리.Concat({"이미지↔가↔↔0↔0↔1↔1↔90↔0↔@@@"}), 머리.Concat({"스텝↔가↔클릭"}), 머리.Concat({"모름↔1"})}
        For Each 줄들 In 깨진것
            ' The file's last line labels the assertion, so a failure shows which file was
            ' accepted.
            Assert.IsFalse(New C_MACRO_SET().스크립_불러오기_루틴(임시스크립("깨진", 줄들)), 줄들.Last)
        Next
        Assert.IsFalse(New C_MACRO_SET().스크립_불러오기_루틴(Path.Combine(스크립폴더, "없는파일.ST1")))
    End Sub

    <Test>
    Public Sub 배열검색은_두_트리_어디서든_이름으로_찾는다()
        Dim 스크립 As New C_MACRO_SET
        스크립.스크립_불러오기_루틴(예제)
        ' The lookup finds nested nodes in the coordinate tree.
        Assert.AreEqual(New Rectangle(340, 380, 50, 20), 스크립.배열검색2노드_루틴("확인버튼", "0", KET, -99).XYWH)
        Assert.AreEqual(1, KET)
        ' It also finds nodes in the image tree, where 초록점 sits under 점표시.
        Assert.AreEqual("점표시", 스크립.배열검색2노드_루틴("초록점", "0", KET, -99).Parent.Name)
        Assert.IsNull(스크립.배열검색2노드_루틴("없는이름", "0", KET, -99))
        Assert.AreEqual(0, KET)
    End Sub

    <Test>
    Public Sub 스케일렉트는_왼쪽_가운데_오른쪽에서_잰다()
        ' A 400×300 script on the 800×480 game: 스크립비율 0 gives 1.6 on both axes, else 2 and 1.6.
        Dim 스크립 As New C_MACRO_SET With {.스크립해상도 = New Point(400, 300)}
        Dim 렉트 As New Rectangle(100, 50, 40, 20)
        C_컨트롤폼.게임해상도 = New Point(800, 480)
        스크립.해상도배율 = {1.6F, 1.6F}
        ' At 1.6 the rectangle (100,50,40,20) becomes (160,80,64,32), anchored left.
        Assert.AreEqual(New Rectangle(160, 80, 64, 32), 스크립.셋_스케일렉트(렉트, 0))
        ' The scaled width is 400 × 1.6 = 640, leaving 160 of the 800-pixel game. Centring adds
        ' half of that, 80, to x, giving 240.
        Assert.AreEqual(New Rectangle(240, 80, 64, 32), 스크립.셋_스케일렉트(렉트, 1))
        ' Anchored right, x moves by the whole 160, giving 320.
        Assert.AreEqual(New Rectangle(320, 80, 64, 32), 스크립.셋_스케일렉트(렉트, 2))
        스크립.해상도배율 = {2.0F, 1.6F}
        For XYDEF2 = 0 To 2
            ' At 2.0, 400 × 2 fills all 800, so there is no gap and every anchor gives x 200.
            Assert.AreEqual(New Rectangle(200, 80, 80, 32), 스크립.셋_스케일렉트(렉트, XYDEF2))
        Next
    End Sub
End Class
