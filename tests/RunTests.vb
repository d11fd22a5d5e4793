Imports System.Reflection

''' <summary>
''' Running a script: the jobs through the control form's own buttons, then the rules of the
''' step types, run one step after another on the test thread.
''' </summary>
<TestFixture>
Public Class 실행Tests
    ''' <summary>
    ''' Holds the script's own step list, taken in 준비, so that 정리 can put it back after tests that
    ''' swap in their own steps through 스텝.
    ''' </summary>
    Private 원래스텝 As List(Of String())
    Private 폰 As String = Path.Combine(C_실행경로, "ADB", "device", "EMU0001")
    ''' <summary>
    ''' The untouched screen image, two folders above the run folder under stubs. 화면_바꾸기 draws on
    ''' copies of it, and 정리 copies it back over the phone's screen.png, so a changed screen never
    ''' carries into the next test.
    ''' </summary>
    Private 원래화면 As String = Path.GetFullPath(Path.Combine(C_실행경로, "..", "..", "stubs", "device", "EMU0001", "screen.png"))
    ''' <summary>
    ''' Colour sampled at (5,470) of the untouched screen. Tests paint rectangles of it to erase
    ''' buttons from the phone's screen.
    ''' </summary>
    Private 배경 As Color

    ''' <summary>
    ''' Each test starts connected, with 점수 at "0", a setting ending in 기본설정 chosen when one is
    ''' listed, and no input.log. That last point means 폰기록 shows only this test's commands.
    ''' </summary>
    <SetUp>
    Public Sub 준비()
        예제_USB연결()
        원래스텝 = C_스크립.스텝변수
        ' FirstOrDefault gives Nothing when no item ends with 기본설정, and the current selection is
        ' then kept.
        Dim 기본 = C_제어폼.셋팅_선택_콤보.Items.Cast(Of String).FirstOrDefault(Function(이름) 이름.EndsWith("기본설정"))
        If 기본 IsNot Nothing Then C_제어폼.셋팅_선택_콤보.SelectedItem = 기본
        노드("점수").VALUE = "0"
        File.Delete(Path.Combine(폰, "input.log"))
        Using 화면 As New Bitmap(원래화면)
            배경 = 화면.GetPixel(5, 470)
        End Using
    End Sub

    ''' <summary>
    ''' Leaves the forms as 준비 expects them, even when a test failed in the middle of a run.
    ''' </summary>
    <TearDown>
    Public Sub 정리()
        ' Calling the start routine while a run is going ends the run, as pressing 오토시작_버튼 a
        ' second time does in the pause test.
        If C_플레이어_실행폼.C_작동중 = 1 Then C_제어폼.오토시작_루틴()
        대기(Function() Not C_플레이어_실행폼.액션용_주_백그라운드.IsBusy, 5000)
        C_스크립.스텝변수 = 원래스텝
        File.Copy(원래화면, Path.Combine(폰, "screen.png"), True)
        ' Negative amounts walk speed and added recognition back down, undoing the down-button
        ' clicks that tests make.
        C_제어폼.스피드_조정_루틴(-4)
        C_제어폼.인식률_조정_루틴(-10)
        C_제어폼.재접속시간_라벨.Text = "0"
        응답 = DialogResult.OK
    End Sub

    ''' <summary>
    ''' Every lookup in this class passes "0", 0 and -99. A name that matches nothing gives Nothing.
    ''' </summary>
    Private Function 노드(ByVal 이름 As String) As L_TREENode
        Return C_스크립.배열검색2노드_루틴(이름, "0", 0, -99)
    End Function

    Private Function 폰기록() As String()
        ' Gives an empty array when no command has reached the phone since 준비 deleted the log.
        If Not File.Exists(Path.Combine(폰, "input.log")) Then Return {}
        Return File.ReadAllLines(Path.Combine(폰, "input.log"))
    End Function

    ''' <summary>Steps as "제목↔타입↔대상↔값↔딜레이↔성공↔실패" replace the script's for this test.</summary>
    Private Sub 스텝(ByVal ParamArray 줄 As String())
        ' Six separators are appended before the split, so even "가↔서브" yields at least seven
        ' fields: 가, 서브 and empty ones. Take(7) then drops the surplus, and every step has exactly
        ' seven entries.
        C_스크립.스텝변수 = 줄.Select(Function(글) (글 & "↔↔↔↔↔↔").Split("↔"c).Take(7).ToArray).ToList
    End Sub

    ''' <summary>Runs the steps from 스텝포인터 to the end of the pass; gives "제목:결과" of each.</summary>
    Private Function 돌리기(Optional ByVal 처음부터 As Boolean = True) As String
        ' Tests that set 스텝포인터 themselves pass False, so their pointer is not reset by 셋_스킬스크립.
        If 처음부터 Then C_스크립.셋_스킬스크립()
        Dim 기록 As New List(Of String)
        ' The cap of 100 entries makes a script that loops through 이동 return instead of hanging.
        ' Both conditions are evaluated on every pass because And does not short-circuit.
        Do While C_스크립.스텝포인터 < C_스크립.스텝변수.Count And 기록.Count < 100
            ' The title is read before the step runs, because running it moves 스텝포인터.
            Dim 제목 As String = C_스크립.스텝변수(C_스크립.스텝포인터)(0)
            기록.Add(제목 & ":" & C_스크립.스텝_실행_루틴())
        Loop
        Return String.Join(" ", 기록)
    End Function

    ''' <summary>
    ''' Builds one step titled 가. 돌리기 returns "가:True", and Substring(2) strips "가:", leaving only
    ''' the result.
    ''' </summary>
    Private Function 한스텝(ByVal 타입 As String, ByVal 대상 As String, ByVal 값 As String) As String
        스텝("가↔" & 타입 & "↔" & 대상 & "↔" & 값)
        Return 돌리기().Substring(2)
    End Function

    Private Sub 화면_바꾸기(ByVal 그리기 As Action(Of Graphics, Bitmap))
        ' 원본 is a second, untouched copy, so 그리기 can read original pixels even after it has
        ' painted over the same spot in 화면.
        Using 화면 As New Bitmap(원래화면), 원본 As New Bitmap(원래화면), 그래픽 As Graphics = Graphics.FromImage(화면)
            그리기(그래픽, 원본)
            화면.Save(Path.Combine(폰, "screen.png"), Imaging.ImageFormat.Png)
        End Using
    End Sub

    Private Function 로그줄() As List(Of String)
        ' Column 1 is the numbered title and column 3 the result, so an entry looks like "2
        ' 시작버튼찾기:False".
        Return C_스크립_로그_폼.로그_리스트.Items.Cast(Of ListViewItem).Select(Function(줄) 줄.SubItems(1).Text & ":" & 줄.SubItems(3).Text).ToList
    End Function

    Private Sub 시작과_끝(Optional ByVal 최대 As Integer = 20000)
        클릭(C_제어폼.오토시작_버튼)
        ' Passes only once the run has stopped and the worker is idle. If that takes longer than
        ' 최대 ms, the test fails.
        Assert.IsTrue(대기(Function() C_플레이어_실행폼.C_작동중 = 0 And Not C_플레이어_실행폼.액션용_주_백그라운드.IsBusy, 최대))
    End Sub

    <Test>
    Public Sub 시작하면_예제스크립트가_돌고_폰이_터치와_키와_명령을_받는다()
        ' The panel control of type 3 bound to the node 점수. The run is expected to leave it
        ' showing "3".
        Dim 점수칸 = C_스크립.컨트롤변수.First(Function(칸) 칸.타입 = 3 And 칸.연동변수 = "점수")
        클릭(C_제어폼.오토시작_버튼)
        Assert.IsTrue(대기(Function() C_제어폼.자동루틴_상황_라벨.Text = "시작버튼찾기-스샷", 5000))
        Assert.IsTrue(C_플레이어_실행폼.C_작동중 = 1 And C_제어폼.오토일시정지_버튼.Enabled)
        Assert.IsTrue(대기(Function() C_제어폼.타이머_라벨.Text = "00:00:02", 5000))
        Assert.IsTrue(대기(Function() Not C_플레이어_실행폼.액션용_주_백그라운드.IsBusy, 20000))
        Assert.AreEqual("대기..", C_제어폼.자동루틴_상황_라벨.Text)
        Assert.AreEqual("3", 점수칸.표시)
        ' Three 500 ms presses land at (280,100), which is the centre of the 80×80 start button at
        ' (240,60).
        CollectionAssert.AreEqual({"shell input swipe 280 100 280 100 500", "shell input swipe 280 100 280 100 500", "shell input swipe 280 100 280 100 500",
                                   "shell input keyevent 4", "shell echo 데모"}, 폰기록())
    End Sub

    <Test>
    Public Sub 스샷은_찾으면_그자리를_클릭하고_못찾으면_실패로_간다()
        노드("점수").VALUE = "2"
        ' The start button stands 20 px right and 10 px down of where the script has it.
        화면_바꾸기(Sub(그래픽, 원본)
                   그래픽.FillRectangle(New SolidBrush(배경), 240, 60, 80, 80)
                   그래픽.DrawImage(원본, New Rectangle(260, 70, 80, 80), New Rectangle(240, 60, 80, 80), GraphicsUnit.Pixel)
               End Sub)
        시작과_끝()
        ' The press follows the found picture rather than the script's stored spot: the centre
        ' moves from (280,100) to (300,110).
        Assert.AreEqual("shell input swipe 300 110 300 110 500", 폰기록()(0))

        File.Delete(Path.Combine(폰, "input.log"))
        화면_바꾸기(Sub(그래픽, 원본) 그래픽.FillRectangle(New SolidBrush(배경), 240, 60, 80, 80))
        시작과_끝()
        ' With the button erased, step 2 fails and the run jumps to its failure target 끝, step 9,
        ' sending no touch at all.
        CollectionAssert.AreEqual({"1 메인:True", "2 시작버튼찾기:False", "9 끝:True"}, 로그줄())
        Assert.AreEqual(0, 폰기록().Length)
    End Sub

    <Test>
    Public Sub 일시정지는_멈추고_다시누르면_가고_시작을_또누르면_끝난다()
        스텝("가↔서브↔↔↔0.2", "나↔이동↔가↔↔0.2")
        클릭(C_제어폼.오토시작_버튼)
        쉬기(500)
        클릭(C_제어폼.오토일시정지_버튼)
        Assert.AreEqual(1, C_플레이어_실행폼.C_일시정지)
        쉬기(300)
        Dim 줄수 As Integer = 로그줄().Count
        쉬기(1000)
        ' No new log rows appear during the pause, even though the two steps loop every 0.2 s.
        Assert.AreEqual(줄수, 로그줄().Count)
        클릭(C_제어폼.오토일시정지_버튼)
        ' Once resumed, the 가 → 나 → 가 loop adds more than two rows within 2 s.
        Assert.IsTrue(대기(Function() 로그줄().Count > 줄수 + 2, 2000))
        클릭(C_제어폼.오토시작_버튼)
        ' The two steps loop forever, so only a second press of start ends the run.
        Assert.IsTrue(대기(Function() Not C_플레이어_실행폼.액션용_주_백그라운드.IsBusy, 2000))
        Assert.AreEqual("대기..", C_제어폼.자동루틴_상황_라벨.Text)
        Assert.IsFalse(C_제어폼.오토일시정지_버튼.Enabled)
    End Sub

    <Test>
    Public Sub 속도는_대기를_늘리고_인식률은_비슷한_그림도_찾게한다()
        스텝("가↔서브↔↔↔1")
        클릭(C_제어폼.스피드_다운_버튼)
        클릭(C_제어폼.스피드_다운_버튼)
        Dim 시작 As Date = Now
        시작과_끝()
        Dim 걸림 As Double = (Now - 시작).TotalSeconds
        ' With two speed-down clicks, a 1 s step delay is expected to take about 2 s in all.
        Assert.IsTrue(걸림 > 1.9 And 걸림 < 2.8, CStr(걸림))

        ' The start button 36 levels off in every channel: about 86 % alike, under its rate of 90.
        화면_바꾸기(Sub(그래픽, 원본)
                   For X As Integer = 240 To 319
                       For Y As Integer = 60 To 139
                           Dim 색 As Color = 원본.GetPixel(X, Y)
                           ' Each channel moves 36 toward the middle. For example, 200 becomes 164
                           ' and 30 becomes 66.
                           Dim 옮김 = Function(값 As Integer) If(값 > 127, 값 - 36, 값 + 36)
                           그래픽.FillRectangle(New SolidBrush(Color.FromArgb(옮김(색.R), 옮김(색.G), 옮김(색.B))), X, Y, 1, 1)
                       Next
                   Next
               End Sub)
        ' Undoes the speed clicks so the recognition runs are not slowed.
        C_제어폼.스피드_조정_루틴(-4)
        스텝("찾기↔스샷↔시작버튼")
        시작과_끝()
        Assert.AreEqual("1 찾기:False", 로그줄()(0))
        For 번 As Integer = 1 To 3
            클릭(C_제어폼.인식률_다운_버튼)
        Next
        ' Each down click adds 2, so three clicks give 6. The test expects that margin to let the
        ' 86 % alike button be found.
        Assert.AreEqual(6, C_추가인식률)
        시작과_끝()
        Assert.AreEqual("1 찾기:True", 로그줄()(0))
    End Sub

    <Test>
    Public Sub 다중설정은_판마다_다음_설정으로_돈다()
        For Each 이름 In {"가", "나"}
            File.WriteAllText(Path.Combine(C_실행경로, "SET", 이름 & ".DMS"), "0" & vbCrLf & "110" & vbCrLf & "110" & vbCrLf & "0" & vbCrLf & "0" & vbCrLf & "0" & vbCrLf & "0" & vbCrLf & vbCrLf & vbCrLf & vbCrLf & vbCrLf & "1" & vbCrLf & "보통" & vbCrLf & 이름 & vbCrLf)
        Next
        Try
            ' Rescans so that the two new files appear as rows in the list view.
            C_제어폼.셋팅파일리스트_검색_루틴()
            For Each 줄 As ListViewItem In C_제어폼.셋팅_선택_리스트뷰.Items
                줄.Checked = 줄.SubItems(1).Text.EndsWith("가") Or 줄.SubItems(1).Text.EndsWith("나")
            Next
            Assert.AreEqual("다중설정사용", C_선택셋팅파일명)
            ' The order of C_다중파일리스트 is not assumed. Whichever file comes first decides which name
            ' the step checks for.
            Dim 첫설정 As String = If(C_다중파일리스트(0).EndsWith("가"), "가", "나")
            스텝("닉↔판단↔닉네임↔=" & 첫설정 & "↔0.2")
            클릭(C_제어폼.오토시작_버튼)
            Assert.IsTrue(대기(Function() 로그줄().Count >= 3, 5000))
            ' True, False, True shows that each pass loads the next setting and wraps back to the
            ' first.
            CollectionAssert.AreEqual({"1 닉:True", "1 닉:False", "1 닉:True"}, 로그줄().Take(3))
        Finally
            If C_플레이어_실행폼.C_작동중 = 1 Then C_제어폼.오토시작_루틴()
            대기(Function() Not C_플레이어_실행폼.액션용_주_백그라운드.IsBusy, 5000)
            C_제어폼.셋팅_선택_콤보.SelectedIndex = 0
            File.Delete(Path.Combine(C_실행경로, "SET", "가.DMS"))
            File.Delete(Path.Combine(C_실행경로, "SET", "나.DMS"))
            C_제어폼.셋팅파일리스트_검색_루틴()
        End Try
    End Sub

    <Test>
    Public Sub 재접속시간이_지나면_adb를_다시켜고_처음부터_돈다()
        스텝("가↔서브↔↔↔0.2", "나↔이동↔가↔↔0.2")
        ' Sets a reconnect time of 1; starting the run copies it into C_재실행타임.
        C_제어폼.재접속시간_라벨.Text = "1"
        클릭(C_제어폼.오토시작_버튼)
        Assert.AreEqual(1, C_제어폼.C_재실행타임)
        대기(Function() 로그줄().Count >= 3, 3000)
        ' Moves the private start time one minute back through reflection, so the reconnect time
        ' has already passed and the test does not have to wait.
        GetType(플레이어_제어_폼).GetField("C_타임재시작스타트", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(C_제어폼, Now.AddMinutes(-1))
        Assert.IsTrue(대기(Function() 로그줄().Any(Function(줄) 줄.StartsWith(":ADB 재시작 성공")), 3000))
        Dim 로그 = 로그줄()
        ' The restart row has an empty title, so its entry starts with ":ADB". The row after it
        ' must be the first step, which shows the script began again from the top.
        Dim 재시작 As Integer = 로그.FindIndex(Function(줄) 줄.StartsWith(":ADB"))
        Assert.IsTrue(대기(Function() 로그줄().Count > 재시작 + 1, 2000))
        Assert.AreEqual("1 가:True", 로그줄()(재시작 + 1))
        Assert.AreEqual(1, C_플레이어_실행폼.C_작동중)
        Assert.AreEqual(0, C_ADB.C_기기오류)
    End Sub

    <Test>
    Public Sub 로그창은_메인창_오른쪽에_스텝을_보인다()
        클릭(C_제어폼.로그창_보기_버튼)
        Try
            Assert.IsTrue(C_스크립_로그_폼.Visible)
            ' The log window docks flush against the right edge of the main window, at the same
            ' top.
            Assert.AreEqual(메인.Left + 메인.Width, C_스크립_로그_폼.Left)
            Assert.AreEqual(메인.Top, C_스크립_로그_폼.Top)
            스텝("가↔서브↔↔↔0.1", "나↔명령문↔↔echo 1")
            시작과_끝()
            Dim 줄 As ListViewItem = C_스크립_로그_폼.로그_리스트.Items(1)
            Assert.AreEqual(8, 줄.Text.Length)
            CollectionAssert.AreEqual({"2 나", "명령문", "True"}, 줄.SubItems.Cast(Of ListViewItem.ListViewSubItem).Skip(1).Select(Function(칸) 칸.Text))
        Finally
            ' Close only hides the window (see the next two checks), so it can be shown again
            ' later.
            C_스크립_로그_폼.Close()
        End Try
        Assert.IsFalse(C_스크립_로그_폼.Visible)
        Assert.IsFalse(C_스크립_로그_폼.IsDisposed)
    End Sub

    <Test>
    Public Sub LED의_일꾼은_창의_X연결을_읽지_않는다()
        ' Mono's X driver gives each thread whose DoEvents reads the X connection a queue of its own.
        Dim 큐들 = GetType(Form).Assembly.GetType("System.Windows.Forms.XplatUIX11").GetField("MessageQueues", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing)
        ' Invokes the protected OnDoWork on a fresh thread, running the LED worker's DoWork body
        ' synchronously there.
        Dim 일꾼 As New Threading.Thread(Sub() GetType(ComponentModel.BackgroundWorker).GetMethod("OnDoWork", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(C_제어폼.LED_백그라운드, {New ComponentModel.DoWorkEventArgs(Nothing)}))
        일꾼.Start()
        일꾼.Join()
        ' A thread that never read the X connection has no queue keyed to it.
        Assert.IsFalse(큐들.ContainsKey(일꾼))
    End Sub

    <Test>
    Public Sub 실행중에_메인창_닫기에_아니오로_답하면_실행이_계속된다()
        스텝("가↔서브↔↔↔0.2", "나↔이동↔가↔↔0.2")
        클릭(C_제어폼.오토시작_버튼)
        쉬기(300)
        응답 = DialogResult.No
        메인.Close()
        ' The worker is still busy after 1 s, which means answering No to the close prompt let the
        ' run go on.
        Assert.IsFalse(대기(Function() Not C_플레이어_실행폼.액션용_주_백그라운드.IsBusy, 1000))
        Assert.IsTrue(메인.Visible)
    End Sub

    <Test>
    Public Sub 호출_리턴값_전투_반복_이동은_흐름을_바꾼다()
        스텝("메인↔서브", "호출1↔호출↔바깥↔↔↔↔전투1", "안끝남↔리턴값↔↔1", "전투1↔전투↔세기↔3", "반복1↔반복↔이동1↔2", "마침↔리턴값↔↔1",
             "이동1↔이동↔반복1", "바깥↔서브", "안호출↔호출↔안쪽↔↔↔↔바깥거짓", "바깥참↔리턴값↔↔1", "바깥거짓↔리턴값↔↔0",
             "안쪽↔서브", "안끝↔리턴값↔↔0", "세기↔서브", "세기끝↔리턴값↔↔1")
        ' 호출 enters the named 서브 at the step after its header. A 리턴값 of 0 sends the caller to its
        ' failure target, the seventh field. 안끝 gives False, so 안호출 goes to 바깥거짓; that False sends
        ' 호출1 to 전투1. 전투 runs 세기 three times. 반복 with 2 goes to 이동1 twice and falls through on the
        ' third try. The top-level 리턴값 마침 ends the pass.
        Assert.AreEqual("메인:True 호출1:→ 바깥 안호출:→ 안쪽 안끝:False 바깥거짓:False 전투1:→ 세기 세기끝:True 세기끝:True 세기끝:True " &
                        "반복1:True 이동1:True 반복1:True 이동1:True 반복1:False 마침:True", 돌리기())
        ' 반복 counts again from 0 once it has gone on.
        C_스크립.스텝포인터 = 4
        Assert.AreEqual("반복1:True 이동1:True 반복1:True 이동1:True 반복1:False 마침:True", 돌리기(False))
    End Sub

    <Test>
    Public Sub 판단_연산_카운터_문자연산_그룹복사는_노드값을_다룬다()
        노드("점수").VALUE = "5"
        노드("닉네임").VALUE = "데모"
        Dim 판단 = {">3", "<3", ">=5", "<=4", "=5", "<>5"}.Select(Function(값) 한스텝("판단", "점수", 값)).ToList
        CollectionAssert.AreEqual({"True", "False", "True", "False", "True", "False"}, 판단)
        Assert.AreEqual("True False", 한스텝("판단", "닉네임", "=데모") & " " & 한스텝("판단", "닉네임", "<>데모"))

        ' Starting from 5: +2 gives 7, -1 gives 6, *3 gives 18, /4 gives 4.5. A leading = sets 2,
        ' and a bare 9 also sets 9.
        Dim 연산 = {"+2", "-1", "*3", "/4", "=2", "9"}.Select(Function(값) 한스텝("연산", "점수", 값) & 노드("점수").VALUE).ToList
        CollectionAssert.AreEqual({"True7", "True6", "True18", "True4.5", "True2", "True9"}, 연산)

        노드("점수").VALUE = "0"
        ' Counting to 3 from 0 gives 1, then 2. The third step reaches 3, returns True and resets
        ' to 0, and the fourth starts again at 1.
        Dim 카운터 = Enumerable.Range(1, 4).Select(Function(번) 한스텝("카운터", "점수", "3") & 노드("점수").VALUE).ToList
        CollectionAssert.AreEqual({"False1", "False2", "True0", "False1"}, 카운터)

        한스텝("문자연산", "닉네임", "가")
        Assert.AreEqual("데모가", 노드("닉네임").VALUE)
        한스텝("문자연산", "닉네임", "=새")
        Assert.AreEqual("새", 노드("닉네임").VALUE)

        Dim 원 As New L_TREENode("복사원"), 처 As New L_TREENode("복사처")
        원.Nodes.Add(New L_TREENode("가") With {.VALUE = "1", .VAL1 = "하나"})
        처.Nodes.Add(New L_TREENode("가"))
        처.Nodes.Add(New L_TREENode("다") With {.VALUE = "9"})
        C_스크립.좌표변수.Nodes.AddRange({원, 처})
        Try
            Assert.AreEqual("True", 한스텝("그룹복사", "복사원", "복사처"))
            Dim 받은 As L_TREENode = 처.Nodes("가")
            ' Children are matched by name: 가 receives VALUE 1 and VAL1 하나, while 다, which has no
            ' source, keeps 9.
            Assert.AreEqual("1하나9", 받은.VALUE & 받은.VAL1 & CType(처.Nodes("다"), L_TREENode).VALUE)
        Finally
            원.Remove()
            처.Remove()
        End Try
        Assert.AreEqual("False", 한스텝("연산", "없는노드", "+1"))
    End Sub

    <Test>
    Public Sub 셋타임은_처음과_값초가_지난뒤에_참이다()
        스텝("가↔셋타임↔쉬는시간↔1", "나↔셋타임↔쉬는시간↔1")
        ' Both steps share the node 쉬는시간. The first True restarts the period, so the step straight
        ' after it sees less than 1 s.
        Assert.AreEqual("가:True 나:False", 돌리기())
        쉬기(1100)
        C_스크립.스텝포인터 = 0
        Assert.AreEqual("가:True 나:False", 돌리기(False))
    End Sub

    <Test>
    Public Sub 터치와_키와_명령은_노드_중심을_폰_픽셀로_보낸다()
        스텝("클릭↔클릭↔확인버튼↔1", "더블↔더블클릭↔확인버튼", "끌기↔드래그↔확인버튼↔하단바", "스킬↔스킬↔버튼들", "키↔키입력↔↔HOME", "없는키↔키입력↔↔없는키",
             "명령↔명령문↔↔echo 데모", "부팅↔재부팅", "줌↔줌↔확인버튼↔하단바", "옮김↔좌표연산↔확인버튼↔10,-5", "옮긴클릭↔클릭↔확인버튼↔2")
        ' 없는키 returns False and sends nothing. 옮김 also sends nothing, which is why the log holds
        ' fourteen entries for eleven steps.
        Assert.AreEqual("클릭:True 더블:True 끌기:True 스킬:True 키:True 없는키:False 명령:True 부팅:True 줌:True 옮김:True 옮긴클릭:True", 돌리기())
        Dim 기록 = 폰기록()
        ' The centre of 확인버튼 (340,380,50,20) is (365,390). The 클릭 values give press lengths in the
        ' log: 1 gives 2000 ms, 0 gives 500 ms, and 2 gives 100 ms. 더블클릭 sends two taps, 스킬 taps
        ' each child of 버튼들, and 재부팅 sends reboot followed by wait-for-device.
        CollectionAssert.AreEqual({"shell input swipe 365 390 365 390 2000", "shell input tap 365 390", "shell input tap 365 390", "shell input swipe 365 390 400 390",
                                   "shell input tap 100 100", "shell input tap 280 100", "shell input tap 440 100", "shell input tap 600 100",
                                   "shell input keyevent 3", "shell echo 데모", "reboot", "wait-for-device"}, 기록.Take(12))
        ' Entry 12 is the 줌, a single shell line chaining sendevent calls that starts from the
        ' centre of 확인버튼.
        StringAssert.StartsWith("shell sendevent /dev/input/event7 3 47 0 ; sendevent /dev/input/event7 3 57 1 ;", 기록(12))
        StringAssert.Contains("3 53 365 ; sendevent /dev/input/event7 3 54 390 ;", 기록(12))
        StringAssert.EndsWith("3 53 382 ; sendevent /dev/input/event7 3 54 390 ; sendevent /dev/input/event7 3 47 1 ; sendevent /dev/input/event7 3 53 382 ; sendevent /dev/input/event7 3 54 390 ; sendevent /dev/input/event7 0 0 0 ; sendevent /dev/input/event7 3 47 0 ; sendevent /dev/input/event7 3 57 -1 ; sendevent /dev/input/event7 3 47 1 ; sendevent /dev/input/event7 3 57 -1 ; sendevent /dev/input/event7 1 330 0 ; sendevent /dev/input/event7 0 0 0", 기록(12))
        ' 좌표연산 10,-5 shifted 확인버튼, so the later click lands at (375,385).
        Assert.AreEqual("shell input swipe 375 385 375 385 100", 기록(13))

        ' A phone of twice the script's resolution gets twice the coordinates.
        Dim 배율() As Single = C_스크립.해상도배율.Clone
        Dim 해상도 As Point = C_컨트롤폼.게임해상도
        C_스크립.해상도배율 = {2, 2}
        C_컨트롤폼.게임해상도 = New Point(1600, 960)
        Try
            한스텝("클릭", "확인버튼", "0")
        Finally
            C_스크립.해상도배율 = 배율
            C_컨트롤폼.게임해상도 = 해상도
        End Try
        ' Doubling both axes turns (365,390) into (730,780).
        Assert.AreEqual("shell input swipe 730 780 730 780 500", 폰기록().Last)
    End Sub

    <Test>
    Public Sub 멀티스샷과_문자인식은_화면에서_그림을_찾는다()
        화면_바꾸기(Sub(그래픽, 원본) 그래픽.FillRectangle(New SolidBrush(배경), 60, 60, 80, 80))
        Assert.AreEqual("True", 한스텝("멀티스샷", "버튼들", ""))
        ' VALUE receives the name of the child that was found, and it is cleared to "" when
        ' nothing is found.
        Assert.AreEqual("시작버튼", 노드("버튼들").VALUE)
        화면_바꾸기(Sub(그래픽, 원본) 그래픽.FillRectangle(New SolidBrush(배경), 0, 0, 800, 480))
        Assert.AreEqual("False", 한스텝("멀티스샷", "버튼들", ""))
        Assert.AreEqual("", 노드("버튼들").VALUE)

        ' Glyphs named C, A, B are the green, sky and pink dots; the screen shows sky, pink, sky.
        화면_바꾸기(Sub(그래픽, 원본) 그래픽.DrawImage(원본, New Rectangle(220, 265, 40, 40), New Rectangle(80, 265, 40, 40), GraphicsUnit.Pixel))
        Dim 글자 As New L_TREENode("글자")
        For Each 짝 In {({"C", "초록점"}), ({"A", "하늘점"}), ({"B", "분홍점"})}
            Dim 점 As L_TREENode = 노드(짝(1))
            글자.Nodes.Add(New L_TREENode(짝(0)) With {.IMG = 점.IMG, .IMG_RATE = 점.IMG_RATE, .XYWH = 점.XYWH})
        Next
        C_스크립.이미지변수.Nodes.Add(글자)
        ' The rectangle takes in all three dots, and 문자인식 searches only inside it.
        Dim 판 As New L_TREENode("판") With {.XYWH = New Rectangle(60, 240, 220, 90)}
        C_스크립.좌표변수.Nodes.Add(판)
        Try
            Assert.AreEqual("True", 한스텝("문자인식", "판", "글자"))
            ' The glyphs are read left to right, so sky, pink, sky gives "ABA".
            Assert.AreEqual("ABA", 판.VALUE)
        Finally
            글자.Remove()
            판.Remove()
        End Try
    End Sub

    <Test>
    Public Sub 제어판저장은_노드값을_설정파일에_쓴다()
        Dim 파일 As String = Path.Combine(C_실행경로, "SET", "기본설정.DMS")
        노드("닉네임").VALUE = "저장됨"
        노드("자동전투").VALUE = "0"
        Try
            Assert.AreEqual("True", 한스텝("제어판저장", "", ""))
            Dim 줄() As String = File.ReadAllText(파일).Split({vbCrLf}, StringSplitOptions.None)
            CollectionAssert.AreEqual({"", "0", "보통", "저장됨"}, 줄.Skip(10).Take(4))
        Finally
            File.Delete(파일)
            C_제어폼.셋팅파일리스트_검색_루틴()
        End Try
    End Sub
End Class
