''' <summary>
''' The connection screen's jobs through 접속폼 and C_ADB against the stand-in adb, then the rules
''' they rest on. Extra phones are folders laid into the stand-in's device\ and removed again.
''' </summary>
<TestFixture>
Public Class ADBTests
    ''' <summary>
    ''' The device folder of the adb under C_실행경로\ADB, whose subfolders are the phones it reports,
    ''' each named by serial; tests add, move and delete folders here.
    ''' </summary>
    Private ReadOnly 기기폴더 As String = Path.Combine(C_실행경로, "ADB", "device")
    ''' <summary>
    ''' Folders that 폰_추가 made in this test; TearDown deletes each with its contents, so a phone
    ''' never outlives the test that laid it.
    ''' </summary>
    Private 만든폰 As New List(Of String)
    ''' <summary>Every text the status label showed during the test: the control screen writes over it.</summary>
    Private 상황들 As New List(Of String)

    ''' <summary>
    ''' The handler is attached here and detached in TearDown, so 상황들 holds only this test's texts
    ''' and never records twice. Closing a control screen left open brings back the connection
    ''' screen that the clicks below need.
    ''' </summary>
    <SetUp>
    Public Sub 준비()
        상황들.Clear()
        AddHandler 메인.상황_라벨.TextChanged, AddressOf 상황_기록
        If 메인.제어폼_패널.Visible Then 클릭(메인.작업창_종료_버튼)
        트리뷰_모듈.검색기기목록.셋_ADB_KILL()
        ' File.Delete does nothing when the file is missing, so the example phone starts with no
        ' input.log and a later "tcpip 5555" check can only match what this test sent.
        File.Delete(Path.Combine(기기폴더, "EMU0001", "input.log"))
    End Sub

    ''' <summary>
    ''' Undoes the test in this order: made phones go, a pulled example phone comes back, the
    ''' control screen closes, and 목록_다시 searches again so the next test starts from a table of the
    ''' example phone alone.
    ''' </summary>
    <TearDown>
    Public Sub 정리()
        RemoveHandler 메인.상황_라벨.TextChanged, AddressOf 상황_기록
        For Each 폴더 In 만든폰
            If Directory.Exists(폴더) Then Directory.Delete(폴더, True)
        Next
        만든폰.Clear()
        ' Only 예제폰_뽑기 makes the .뽑음 folder; once EMU0001 is moved back it is empty, as the
        ' non-recursive Directory.Delete needs.
        If Directory.Exists(기기폴더 & ".뽑음") Then Directory.Move(Path.Combine(기기폴더 & ".뽑음", "EMU0001"), Path.Combine(기기폴더, "EMU0001")) : Directory.Delete(기기폴더 & ".뽑음")
        If 메인.제어폼_패널.Visible Then 클릭(메인.작업창_종료_버튼)
        트리뷰_모듈.검색기기목록.셋_ADB_KILL()
        목록_다시()
    End Sub

    Private Sub 상황_기록(sender As Object, e As EventArgs)
        상황들.Add(메인.상황_라벨.Text)
    End Sub

    ''' <summary>Lays a phone into the stand-in; 폭 0 leaves out its screen.</summary>
    Private Sub 폰_추가(ByVal 시리얼 As String, ByVal 모델 As String, Optional ByVal 주소 As String = "", Optional ByVal 폭 As Integer = 800, Optional ByVal 높이 As Integer = 480, Optional ByVal 상태 As String = "")
        ' A model file is always written, empty when 모델 is "", so the model read finds a file;
        ' address and state files are written only when given, so without state the phone reports
        ' "device".
        Dim 폴더 As String = Path.Combine(기기폴더, 시리얼)
        Directory.CreateDirectory(폴더)
        만든폰.Add(폴더)
        File.WriteAllText(Path.Combine(폴더, "model"), 모델)
        If 주소 <> "" Then File.WriteAllText(Path.Combine(폴더, "address"), 주소)
        If 상태 <> "" Then File.WriteAllText(Path.Combine(폴더, "state"), 상태)
        If 폭 > 0 Then
            Using 화면 As New Bitmap(폭, 높이)
                화면.Save(Path.Combine(폴더, "screen.png"), Imaging.ImageFormat.Png)
            End Using
        End If
    End Sub

    ''' <summary>Pulls the example phone's cable: its folder leaves the stand-in until TearDown.</summary>
    Private Sub 예제폰_뽑기()
        ' Moving the folder beside device\ rather than deleting it hides the phone from both the
        ' device list and the serial lookup, and keeps its files for TearDown to restore.
        Directory.CreateDirectory(기기폴더 & ".뽑음")
        Directory.Move(Path.Combine(기기폴더, "EMU0001"), Path.Combine(기기폴더 & ".뽑음", "EMU0001"))
    End Sub

    ''' <summary>The connection screen's Load again, as at the next start, where the main form's Load then titles the window.</summary>
    Private Sub 다시_시작()
        ' Form.OnLoad is protected, so reflection raises Load again on the same C_접속폼 instance;
        ' the worker that Load starts must finish before the title is set.
        GetType(Form).GetMethod("OnLoad", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(C_접속폼, {EventArgs.Empty})
        작업_대기()
        메인.Text = C_창타이틀 + 버전
        메인.메인_타이틀.Text = 메인.Text
    End Sub

    Private Sub 작업_대기()
        Assert.IsTrue(대기(Function() Not C_접속폼.접속용_백그라운드.IsBusy, 15000))
    End Sub

    ''' <summary>
    ''' The panel must show exactly this title; OK is pressed and the work it begins is awaited.
    ''' </summary>
    Private Sub 메시지_확인(ByVal 안내 As String)
        Assert.IsTrue(C_접속폼.메세지_패널.Visible)
        Assert.AreEqual(안내, C_접속폼.메세지_타이틀_라벨.Text)
        클릭(C_접속폼.메세지_오케이_버튼)
        작업_대기()
    End Sub

    ''' <summary>
    ''' OK on the cable message makes the screen search again, so the table reflects the device
    ''' folders as they are now.
    ''' </summary>
    Private Sub 목록_다시()
        클릭(C_접속폼.기본폰연결_라벨)
        메시지_확인("USB케이블을 연결하세요")
    End Sub

    Private Function 표() As List(Of String)
        ' Each row as first cell, "|", second cell, such as "EMU0001|SDX-800": a serial or
        ' address, then the model.
        Return C_접속폼.디바이스_리스트_뷰.Rows.Cast(Of DataGridViewRow).Select(Function(줄) CStr(줄.Cells(0).Value & "|" & 줄.Cells(1).Value)).ToList
    End Function

    Private Sub 와이파이_연결(ByVal 주소 As String)
        ' Success and failure both begin with the unplug message; only its OK starts the attempt.
        C_접속폼.와이파이주소_라벨.Text = 주소
        클릭(C_접속폼.WIFI연결_라벨)
        메시지_확인("USB케이블 분리 가능합니다.")
    End Sub

    Private Sub USB_연결(ByVal 시리얼 As String)
        목록_다시()
        ' First throws when no row holds 시리얼, which is why the list is refreshed beforehand to
        ' take in phones the test added.
        C_접속폼.디바이스_리스트_뷰.Rows.Cast(Of DataGridViewRow).First(Function(줄) 줄.Cells(0).Value = 시리얼).Selected = True
        클릭(C_접속폼.USB연결_라벨)
        메시지_확인("USB케이블을 연결하세요")
    End Sub

    ''' <summary>Forgets the address saved under 창이름, C_창이름 when the test began.</summary>
    Private Sub 주소_지우기(ByVal 창이름 As String)
        ' With False, DeleteSubKeyTree passes silently when nothing was saved under that name.
        My.Computer.Registry.CurrentUser.DeleteSubKeyTree("Software\Ixtedex\" & 창이름 & "_IP", False)
    End Sub

    <Test>
    Public Sub 시작하면_기기표에_주소와_모델이_나오고_없으면_없다고_한다()
        다시_시작()
        CollectionAssert.AreEqual({"EMU0001|SDX-800"}, 표())

        예제폰_뽑기()
        다시_시작()
        Assert.AreEqual(0, C_접속폼.디바이스_리스트_뷰.RowCount)
        Assert.AreEqual("연결된 디바이스 없음", 메인.상황_라벨.Text)
    End Sub

    <Test>
    Public Sub 기본폰연결은_케이블을_안내하고_확인하면_다시_찾는다()
        폰_추가("PHONE02", "SDX-900")
        목록_다시()
        ' The adb lists phone folders sorted by name, so PHONE02 follows EMU0001.
        CollectionAssert.AreEqual({"EMU0001|SDX-800", "PHONE02|SDX-900"}, 표())
    End Sub

    <Test>
    Public Sub 기본폰리셋은_adb를_죽이고_다시_찾는다()
        Assert.IsTrue(C_ADB.COM_WIFI_CONNECT("192.0.2.10", "와이파이"))
        목록_다시()
        Assert.AreEqual(2, C_접속폼.디바이스_리스트_뷰.RowCount)

        클릭(C_접속폼.기본폰리셋_라벨)
        ' Checked before OK: the reset has already removed device\connected, so after the search
        ' only the USB row is left.
        Assert.IsFalse(File.Exists(Path.Combine(기기폴더, "connected")))
        메시지_확인("USB케이블을 연결하세요")
        CollectionAssert.AreEqual({"EMU0001|SDX-800"}, 표())
    End Sub

    <Test>
    Public Sub 기본폰포트는_고른_폰의_5555포트를_연다()
        C_접속폼.디바이스_리스트_뷰.Rows(0).Selected = True
        Assert.IsTrue(C_접속폼.기본폰포트_버튼.Enabled)
        클릭(C_접속폼.기본폰포트_버튼)
        작업_대기()
        StringAssert.Contains("tcpip 5555", File.ReadAllText(Path.Combine(기기폴더, "EMU0001", "input.log")))
    End Sub

    <Test>
    Public Sub 기기검색이_끝나기_전에_누른_포트열기는_검색을_마친_뒤에_한다()
        ' Row 0 is still EMU0001 after the search, since PHONE02 sorts after it; the port click
        ' made during the search must still reach EMU0001 once both rows are in.
        C_접속폼.디바이스_리스트_뷰.Rows(0).Selected = True
        폰_추가("PHONE02", "SDX-900")
        클릭(C_접속폼.기본폰연결_라벨)
        클릭(C_접속폼.메세지_오케이_버튼)
        ' The search ends while the window is busy; the click comes before the window hears of it.
        Threading.Thread.Sleep(500)
        클릭(C_접속폼.기본폰포트_버튼)
        작업_대기()
        Assert.AreEqual(2, C_접속폼.디바이스_리스트_뷰.RowCount)
        StringAssert.Contains("tcpip 5555", File.ReadAllText(Path.Combine(기기폴더, "EMU0001", "input.log")))
    End Sub

    <Test>
    Public Sub 주소는_레지스트리에_남아_다음_시작에_나오고_엔터는_와이파이연결을_시작한다()
        ' A key other than Enter shows no message; clearing the box and loading again then proves
        ' the address came back from the registry.
        C_접속폼.와이파이주소_라벨.Text = "192.0.2.10"
        키(C_접속폼.와이파이주소_라벨, Keys.D0)
        Assert.IsFalse(C_접속폼.메세지_패널.Visible)
        C_접속폼.와이파이주소_라벨.Text = ""
        다시_시작()
        Assert.AreEqual("192.0.2.10", C_접속폼.와이파이주소_라벨.Text)

        키(C_접속폼.와이파이주소_라벨, Keys.Enter)
        Assert.IsTrue(C_접속폼.메세지_패널.Visible)
        Assert.AreEqual("USB케이블 분리 가능합니다.", C_접속폼.메세지_타이틀_라벨.Text)
        클릭(C_접속폼.메세지_캔슬_버튼)

        주소_지우기(C_창이름)
        다시_시작()
        Assert.AreEqual("192.168.0.", C_접속폼.와이파이주소_라벨.Text)
    End Sub

    <Test>
    Public Sub 주소칸의_글에_따라_연결버튼이_켜진다()
        ' Reads the Wi-Fi, USB and port buttons' Enabled in that order after each change of
        ' address text or row selection.
        Dim 버튼들 = Function() {C_접속폼.WIFI연결_라벨.Enabled, C_접속폼.USB연결_라벨.Enabled, C_접속폼.기본폰포트_버튼.Enabled}
        C_접속폼.와이파이주소_라벨.Text = "localhost:5555"
        CollectionAssert.AreEqual({True, True, False}, 버튼들())
        C_접속폼.와이파이주소_라벨.Text = "192.0.2.10:5555"
        CollectionAssert.AreEqual({True, False, False}, 버튼들())
        C_접속폼.디바이스_리스트_뷰.ClearSelection()
        C_접속폼.와이파이주소_라벨.Text = ""
        CollectionAssert.AreEqual({False, False, False}, 버튼들())
        C_접속폼.디바이스_리스트_뷰.Rows(0).Selected = True
        CollectionAssert.AreEqual({False, True, True}, 버튼들())
    End Sub

    <Test>
    Public Sub WIFI연결은_성공하면_제어화면을_열고_없는_주소는_실패한다()
        ' The name before connecting is kept because the address may be saved under it or under
        ' the name after; both are cleared at the end.
        Dim 창이름 As String = C_창이름
        와이파이_연결("192.0.2.10")
        CollectionAssert.Contains(상황들, "WIFI 연결 성공")
        Assert.IsTrue(메인.제어폼_패널.Visible)
        Assert.IsFalse(메인.접속폼_패널.Visible)
        Assert.AreEqual("SDX-800", 가상에뮬_선택.기기이름)
        ' 800×480 is the size of the example phone's screen.png.
        Assert.AreEqual(New Point(800, 480), C_ADB.해상도)

        클릭(메인.작업창_종료_버튼)
        와이파이_연결("192.0.2.99")
        Assert.AreEqual("WIFI 연결 실패", 메인.상황_라벨.Text)
        Assert.IsTrue(메인.접속폼_패널.Visible)
        주소_지우기(창이름)
        주소_지우기(C_창이름)
    End Sub

    <Test>
    Public Sub USB연결은_고른_폰에_성공하고_케이블이_빠지면_기기없음이다()
        USB_연결("EMU0001")
        CollectionAssert.Contains(상황들, "USB 연결 성공")
        Assert.IsTrue(메인.제어폼_패널.Visible)
        Assert.AreEqual("SDX-800 (800×480)", 메인.상황_라벨.Text)

        클릭(메인.작업창_종료_버튼)
        목록_다시()
        C_접속폼.디바이스_리스트_뷰.Rows(0).Selected = True
        클릭(C_접속폼.USB연결_라벨)
        예제폰_뽑기()
        메시지_확인("USB케이블을 연결하세요")
        ' The cable was pulled between the USB click and OK, so the connection OK starts finds no
        ' device.
        Assert.AreEqual("연결된 디바이스 없음", 메인.상황_라벨.Text)
        Assert.IsTrue(메인.접속폼_패널.Visible)
    End Sub

    <Test>
    Public Sub 연결은_모델_상태_해상도_단계마다_실패를_알린다()
        Dim 창이름 As String = C_창이름
        ' No model: the select fails. Recovery: get-state is not "device". No screen: no size.
        폰_추가("NOMODEL", "", "192.0.2.21:5555")
        폰_추가("RECOVER", "REC-1", "192.0.2.22:5555", 상태:="recovery")
        폰_추가("NOSCREEN", "NOS-1", "192.0.2.23:5555", 폭:=0)
        ' Each case is an address and the 기기이름 expected after failing: empty when no model was
        ' read, the model when the state check or the size read failed after it; resetting 기기이름
        ' first makes the value this attempt's.
        For Each 경우 In {({"192.0.2.21", ""}), ({"192.0.2.22", "REC-1"}), ({"192.0.2.23", "NOS-1"})}
            가상에뮬_선택.기기이름 = ""
            와이파이_연결(경우(0))
            Assert.AreEqual("WIFI 연결 실패", 메인.상황_라벨.Text, 경우(0))
            Assert.AreEqual(경우(1), 가상에뮬_선택.기기이름, 경우(0))
        Next
        For Each 경우 In {({"NOMODEL", ""}), ({"NOSCREEN", "NOS-1"})}
            가상에뮬_선택.기기이름 = ""
            USB_연결(경우(0))
            Assert.AreEqual("연결된 디바이스 없음", 메인.상황_라벨.Text, 경우(0))
            Assert.AreEqual(경우(1), 가상에뮬_선택.기기이름, 경우(0))
        Next
        Assert.IsTrue(메인.접속폼_패널.Visible)
        주소_지우기(창이름)
    End Sub

    <Test>
    Public Sub 와이파이확인은_IPv4주소만_1이다()
        For Each 글 In {"192.0.2.10", "192.0.2.10:5555"}
            ' 1 only for four dotted numbers up to 255, with or without a port after a colon.
            Assert.AreEqual(1, 트리뷰_모듈.검색기기목록.겟_와이파이확인(글), 글)
        Next
        For Each 글 In {"192.168.0.", "256.0.2.10", "192.0.2.10:", "localhost:5555", "EMU0001", "", Nothing}
            Assert.AreEqual(0, 트리뷰_모듈.검색기기목록.겟_와이파이확인(글), 글)
        Next
    End Sub

    <Test>
    Public Sub 해상도는_스타일0이면_긴쪽이_X_1이면_Y다()
        폰_추가("PORTRAIT", "P-1", 폭:=480, 높이:=800)
        Dim 기기 As New ADB_모듈.ADB_CLASS
        ' PORTRAIT's screen is 480 wide and 800 high: style 0 puts the longer side in X, giving
        ' 800,480; style 1 puts it in Y, giving 480,800.
        Assert.IsTrue(기기.COM_USB_SEL_NAME("PORTRAIT"))
        Assert.IsTrue(기기.COM_RESOLUCTION(0))
        Assert.AreEqual(New Point(800, 480), 기기.해상도)
        Assert.IsTrue(기기.COM_RESOLUCTION(1))
        Assert.AreEqual(New Point(480, 800), 기기.해상도)
    End Sub

    <Test>
    Public Sub 기기목록은_쓸수있는_폰과_연결된_주소를_모델과_같이_담는다()
        폰_추가("PHONE02", "SDX-900")
        폰_추가("RECOVER", "REC-1", 상태:="recovery")
        Dim 기기 As New ADB_모듈.ADB_CLASS
        Assert.IsTrue(기기.COM_WIFI_CONNECT("192.0.2.10:5555", "와이파이"))
        기기.COM_DEVICES()
        ' The adb reports the connected address, EMU0001, PHONE02 and RECOVER; RECOVER, in state
        ' recovery, is left out, and the address takes SDX-800 from the phone behind it.
        CollectionAssert.AreEqual({"192.0.2.10:5555", "EMU0001", "PHONE02"}, 기기.제어디바이스리스트)
        CollectionAssert.AreEqual({"SDX-800", "SDX-800", "SDX-900"}, 기기.제어디바이스리스트명)
    End Sub

    <Test>
    Public Sub 화면은_RGBA_raw로_받아_비트맵이_되고_영역을_잘라_늘린다()
        Dim 기기 As New ADB_모듈.ADB_CLASS
        ' No phone has serial NOPHONE, so screencap is refused and COM_RAW returns false.
        Assert.IsFalse(기기.COM_RAW("ADB\test.raw", "NOPHONE"))
        Assert.IsTrue(기기.COM_RAW("ADB\test.raw", New Rectangle(240, 60, 80, 80), "EMU0001"))
        Using 원본 As New Bitmap(Path.Combine(기기폴더, "EMU0001", "screen.png")),
              전체 As Bitmap = 기기.RAW2IMG(0, "ADB\test.raw"),
              잘림 As Bitmap = 기기.RAW2IMG("ADB\test.raw", New Rectangle(240, 60, 80, 80), New Rectangle(10, 10, 80, 80)),
              늘림 As Bitmap = 기기.RAW2IMG("ADB\test.raw", New Rectangle(240, 60, 80, 80), New Rectangle(0, 0, 160, 40)),
              돌림 As Bitmap = 기기.RAW2IMG(1, "ADB\test.raw")
            ' Decoding the whole raw must give the PNG's colours at each sample point, which
            ' checks that the RGBA bytes land in the right channels.
            Assert.AreEqual(원본.Size, 전체.Size)
            For Each 점 In {New Point(100, 100), New Point(70, 100), New Point(280, 100), New Point(400, 390), New Point(5, 470)}
                Assert.AreEqual(원본.GetPixel(점.X, 점.Y).ToArgb, 전체.GetPixel(점.X, 점.Y).ToArgb, 점.ToString)
            Next
            For y = 0 To 79 Step 3
                For x = 0 To 79 Step 3
                    ' Every third pixel of the crop: its x,y must be the screen's 240+x,60+y.
                    Assert.AreEqual(원본.GetPixel(240 + x, 60 + y).ToArgb, 잘림.GetPixel(x, y).ToArgb)
                Next
            Next
            Assert.AreEqual(New Size(160, 40), 늘림.Size)
            Assert.AreEqual(원본.GetPixel(241, 61).ToArgb, 늘림.GetPixel(1, 1).ToArgb)
            Assert.AreEqual(New Size(480, 800), 돌림.Size)
        End Using
        File.Delete(Path.Combine(C_실행경로, "ADB", "test.raw"))
        ' Once the raw file is gone, RAW2IMG returns Nothing.
        Assert.IsNull(기기.RAW2IMG(0, "ADB\test.raw"))
    End Sub

    <Test>
    Public Sub 재시작은_adb를_새로띄워_고른_폰을_다시_잇고_강제종료는_실행을_멈춘다()
        Dim 기기 As New ADB_모듈.ADB_CLASS
        ' Before a phone is chosen, restart fails with nothing after the colon.
        Assert.AreEqual("ADB 재시작 실패 : ", 기기.가상에뮬_재시작())
        Assert.IsTrue(기기.COM_WIFI_CONNECT("192.0.2.10", "와이파이"))
        Assert.IsTrue(기기.COM_WIFI_SEL_NAME("192.0.2.10"))
        ' After choosing the Wi-Fi address, restart reconnects it with the :5555 the adb added,
        ' and the address is back in device\connected.
        Assert.AreEqual("ADB 재시작 성공 : 192.0.2.10:5555", 기기.가상에뮬_재시작())
        StringAssert.Contains("192.0.2.10:5555", File.ReadAllText(Path.Combine(기기폴더, "connected")))

        C_플레이어_실행폼.C_작동중 = 1
        기기.셋_강제종료()
        Assert.AreEqual(0, C_플레이어_실행폼.C_작동중)
    End Sub
End Class
