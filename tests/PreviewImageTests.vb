Imports System.Reflection

''' <summary>The preview and the image window as the control form opens them; then the recapture rule.</summary>
<TestFixture>
Public Class 미리보기이미지Tests
    ''' <summary>
    ''' EMU0001's screen.png; tests paint over or delete it, and TearDown writes back the bytes
    ''' SetUp copied.
    ''' </summary>
    Private ReadOnly 폰화면 As String = Path.Combine(C_실행경로, "ADB", "device", "EMU0001", "screen.png")
    ''' <summary>
    ''' The script that saving from the image window rewrites; TearDown restores it only when its
    ''' bytes changed, then reloads with 셋_뉴폼로드.
    ''' </summary>
    Private ReadOnly 스크립 As String = Path.Combine(C_실행경로, "SCRIPT", "데모게임.ST1")
    Private ReadOnly 폼 As 플레이어_미리보기_폼 = C_미리보기폼
    Private ReadOnly 창 As PictureBox = C_미리보기폼.미리보기_창
    Private ReadOnly 이미지창 As 플레이어_이미지_폼 = C_플레이어_이미지폼
    Private ReadOnly 자홍 As Integer = Color.Magenta.ToArgb
    ''' <summary>
    ''' 원래설정 stays Nothing when no settings file existed, and TearDown then deletes the one a test
    ''' saved.
    ''' </summary>
    Private 원래화면, 원래스크립, 원래설정 As Byte()
    Private 설정 As String
    Private 원래아이콘 As Point
    Private 원래크기 As Size

    <SetUp>
    Public Sub 준비()
        예제_USB연결()
        C_제어폼.셋팅_선택_콤보.SelectedItem = C_제어폼.셋팅_선택_콤보.Items.Cast(Of String).First(Function(이름) 이름.EndsWith("기본설정"))
        설정 = Path.Combine(C_실행경로, "SET", C_선택셋팅파일명 & "." & C_창이름 & "S")
        원래설정 = If(File.Exists(설정), File.ReadAllBytes(설정), Nothing)
        원래화면 = File.ReadAllBytes(폰화면)
        원래스크립 = File.ReadAllBytes(스크립)
        원래아이콘 = C_제어폼.C_시작아이콘위치
        원래크기 = 메인.Size
        이미지창.Hide()
    End Sub

    ''' <summary>
    ''' Waits for any preview fetch before closing, then resets the touch band to none, recomputes
    ''' the game resolution and puts the start icon back with a 20×20 region centred on it.
    ''' </summary>
    <TearDown>
    Public Sub 정리()
        대기(Function() Not 폼.미리보기용_백그라운드.IsBusy, 10000)
        이미지창.Hide()
        If 폼.Visible Then 클릭(폼.미리보기_닫기_버튼)
        File.WriteAllBytes(폰화면, 원래화면)
        If 원래설정 Is Nothing Then File.Delete(설정) Else File.WriteAllBytes(설정, 원래설정)
        If Not File.ReadAllBytes(스크립).SequenceEqual(원래스크립) Then
            File.WriteAllBytes(스크립, 원래스크립)
            C_컨트롤폼.셋_뉴폼로드()
        End If
        C_제어폼.C_터치위치 = 0
        C_제어폼.C_터치폭 = 0
        C_컨트롤폼.좌표해상도조절()
        C_제어폼.C_시작아이콘위치 = 원래아이콘
        폼.셋_좌표영역(New Rectangle(원래아이콘.X - 10, 원래아이콘.Y - 10, 20, 20))
        메인.Size = 원래크기
    End Sub

    ''' <summary>Opens the preview (with 버튼, else the control form's) and waits for the picture.</summary>
    Private Sub 미리보기(Optional ByVal 버튼 As Control = Nothing)
        클릭(If(버튼, C_제어폼.미리보기_셋팅_버튼))
        ' Waits for an idle worker as well as a picture, since an earlier picture may already be
        ' shown when a refresh starts.
        Assert.IsTrue(대기(Function() 창.Image IsNot Nothing And Not 폼.미리보기용_백그라운드.IsBusy, 10000))
    End Sub

    ''' <summary>Raises the preview's FormClosing as a user's close does; true when it refuses.</summary>
    Private Function 닫기거절() As Boolean
        ' Cancel starts false; a handler that refuses the close sets it true.
        Dim 인수 As New FormClosingEventArgs(CloseReason.UserClosing, False)
        GetType(Form).GetMethod("OnFormClosing", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(폼, {인수})
        Return 인수.Cancel
    End Function

    Private Sub 마우스(ByVal 이름 As String, ByVal 단추 As MouseButtons, ByVal 점 As Point)
        이벤트(창, 이름, New MouseEventArgs(단추, 1, 점.X, 점.Y, 0))
    End Sub

    ''' <summary>컨트롤 as its paint code draws it; Mono clips this to its bounds in the parent.</summary>
    Private Function 그림(ByVal 컨트롤 As Control) As Bitmap
        Dim 비트맵 As New Bitmap(컨트롤.Width, 컨트롤.Height)
        컨트롤.DrawToBitmap(비트맵, New Rectangle(Point.Empty, 컨트롤.Size))
        Return 비트맵
    End Function

    Private Function 점(ByVal 이미지 As Image, ByVal x As Integer, ByVal y As Integer) As Integer
        Return CType(이미지, Bitmap).GetPixel(x, y).ToArgb
    End Function

    Private Function 노드(ByVal 이름 As String, Optional ByVal 스크립 As C_MACRO_SET = Nothing) As L_TREENode
        ' Searches C_스크립 unless another script is given, so a node can be compared before and
        ' after a save.
        Return If(스크립, C_스크립).배열검색2노드_루틴(이름, "0", 0, -99)
    End Function

    Private Sub 화면칠하기(ByVal 영역 As Rectangle, ByVal 색 As Color)
        ' Paints onto a fresh copy of the original bytes, so earlier paint never carries over.
        Using 화면 As New Bitmap(New MemoryStream(원래화면)), 붓 As Graphics = Graphics.FromImage(화면)
            붓.FillRectangle(New SolidBrush(색), 영역)
            화면.Save(폰화면, Imaging.ImageFormat.Png)
        End Using
    End Sub

    ''' <summary>Opens the image window from the preview, chooses 그룹 and clicks its row at height 아래.</summary>
    Private Sub 이미지고르기(ByVal 그룹 As String, ByVal 아래 As Integer)
        미리보기()
        ' The window may still be open from an earlier pick, so it is opened only when hidden.
        If Not 이미지창.Visible Then 클릭(폼.이미지_DB관리창_버튼)
        Assert.IsTrue(이미지창.Visible)
        이미지창.이미지_목록_콤보.SelectedItem = 그룹
        이벤트(이미지창.픽쳐박스, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 100, 아래, 0))
    End Sub

    Private Function 프리뷰() As Image
        Return 이미지창.이미지_프리뷰_패널.Image
    End Function

    ' ---- jobs ----

    <Test>
    Public Sub 미리보기는_폰화면을_상자에_늘려_보이고_받기전엔_안닫힌다()
        클릭(C_제어폼.미리보기_셋팅_버튼)
        Assert.IsTrue(폼.Visible)
        ' Closing is refused while the first screenshot is outstanding and allowed once it is
        ' shown.
        Assert.IsTrue(닫기거절())
        미리보기()
        Assert.IsFalse(닫기거절())
        Using 화면 As New Bitmap(New MemoryStream(원래화면)), 보임 As Bitmap = 그림(창)
            ' The image keeps the phone's 800×480 pixels while the box stretches it, so screen x
            ' 680 is drawn at 680·Width\800 of the box, and y likewise with 480.
            Assert.AreEqual(화면.Size, 창.Image.Size)
            Assert.AreEqual(점(화면, 700, 285), 점(창.Image, 700, 285))
            ' The ring round 705,285 of the screen, at the same fraction of the box.
            Assert.AreEqual(점(화면, 680, 285), 점(보임, 680 * 창.Width \ 800, 285 * 창.Height \ 480))
        End Using
        화면칠하기(New Rectangle(0, 0, 800, 480), Color.Magenta)
        미리보기(폼.이미지미리보기_버튼)
        ' After painting the whole screen magenta, a refresh shows the new screenshot.
        Assert.AreEqual(자홍, 점(창.Image, 700, 285))
        ' A fetch that fails still ends the wait: the preview closes again.
        File.Delete(폰화면)
        클릭(폼.이미지미리보기_버튼)
        ' With no screen.png the adb cannot answer screencap; the worker still ends and closing is
        ' allowed.
        Assert.IsTrue(대기(Function() Not 폼.미리보기용_백그라운드.IsBusy, 10000))
        Assert.IsFalse(닫기거절())
    End Sub

    <Test>
    Public Sub 십자와_좌표를_보이고_끌면_시작아이콘이_되어_저장되고_돌아온다()
        미리보기()
        Dim 끝 As New Point(창.Width \ 3, 창.Height \ 2)
        ' Box to phone scale is 800/(Width-1) and 480/(Height-1), truncated: a box 401 wide puts
        ' 끝.X at 133 and the phone X at 266.
        Dim 폰점 As New Point(Int(끝.X * CSng(800 / (창.Width - 1))), Int(끝.Y * CSng(480 / (창.Height - 1))))
        이벤트(창, "OnMouseEnter", EventArgs.Empty)
        마우스("OnMouseMove", MouseButtons.None, 끝)
        Assert.AreEqual(폰점.X & " | " & 폰점.Y, 폼.좌표표시_라벨.Text)
        ' The cyan cross line runs down column 끝.X to near the box's bottom.
        Assert.AreEqual(Color.Cyan.ToArgb, 점(그림(창), 끝.X, 창.Height - 3))
        마우스("OnMouseDown", MouseButtons.Left, New Point(5, 5))
        마우스("OnMouseMove", MouseButtons.Left, 끝)
        마우스("OnMouseUp", MouseButtons.Left, 끝)
        Assert.AreEqual("시작아이콘:" & 폰점.X & "|" & 폰점.Y, 폼.좌표클릭_라벨.Text)

        클릭(C_제어폼.셋팅_저장_버튼)
        Dim 줄 = File.ReadAllLines(설정)
        ' The settings file keeps the start icon's X on its second line and Y on its third.
        Assert.AreEqual(폰점, New Point(줄(1), 줄(2)))
        C_제어폼.C_시작아이콘위치 = New Point(100, 100)
        Dim 이름 = C_제어폼.셋팅_선택_콤보.SelectedItem
        ' Clearing the selection and choosing the same setting again reloads it from the file,
        ' replacing the 100,100 set above.
        C_제어폼.셋팅_선택_콤보.SelectedIndex = -1
        C_제어폼.셋팅_선택_콤보.SelectedItem = 이름
        Assert.AreEqual(폰점, C_제어폼.C_시작아이콘위치)
        미리보기()
        ' Reopened, the preview shows the 20×20 region starting 10 left of and above the saved
        ' point.
        Assert.AreEqual("시작아이콘:" & 폰점.X - 10 & "|" & 폰점.Y - 10 & "-20|20", 폼.좌표클릭_라벨.Text)
    End Sub

    <Test>
    Public Sub 터치띠는_하_우에_그려져_위치와_폭을_정한다()
        미리보기()
        Dim 띠 = 폼.터치크기_패널
        폼.터치위치_콤보.SelectedIndex = 1
        폼.터치버튼크기_라벨.Value = 48
        ' Index 1 puts the band at the bottom, 2 at the right, 0 removes it; the width is in phone
        ' pixels.
        Assert.AreEqual({1, 48}, {C_제어폼.C_터치위치, C_제어폼.C_터치폭})
        Assert.IsTrue(띠.Visible)
        ' 48 of 480 phone pixels become 48·(Height-1)/480 box pixels, and the game height becomes
        ' 480 - 48 = 432.
        Assert.AreEqual(48 * (창.Height - 1) / 480, 띠.Height, 1)
        Assert.AreEqual(창.Bottom, 띠.Bottom, 1)
        C_컨트롤폼.좌표해상도조절()
        Assert.AreEqual(New Point(800, 432), C_컨트롤폼.게임해상도)

        폼.터치위치_콤보.SelectedIndex = 2
        Assert.AreEqual(48 * (창.Width - 1) / 800, 띠.Width, 1)
        Assert.AreEqual(창.Right, 띠.Right, 1)
        C_컨트롤폼.좌표해상도조절()
        ' At the right the band takes 48 of the width: 800 - 48 = 752.
        Assert.AreEqual(New Point(752, 480), C_컨트롤폼.게임해상도)

        폼.터치위치_콤보.SelectedIndex = 0
        클릭(창)
        Assert.IsFalse(띠.Visible)
        Assert.AreEqual({0, 0}, {C_제어폼.C_터치위치, C_제어폼.C_터치폭})
    End Sub

    <Test>
    Public Sub 회전은_돌리고_되돌리며_1대1은_화소대로_닫기는_옵션판으로()
        미리보기()
        Dim 링 As Integer = 점(창.Image, 700, 285)
        클릭(폼.이미지회전_버튼)
        Assert.AreEqual(New Size(480, 800), 창.Image.Size)
        ' A quarter turn sends screen point 700,285 to 479-285,700, that is 194,700 of the 480×800
        ' image.
        Assert.AreEqual(링, 점(창.Image, 479 - 285, 700))
        Dim 끝 As New Point(창.Width - 1, 창.Height - 1)
        마우스("OnMouseDown", MouseButtons.Left, 끝)
        마우스("OnMouseUp", MouseButtons.Left, 끝)
        ' The corner click now maps through the turned 480×800 size.
        Assert.AreEqual(Int(끝.X * CSng(480 / 끝.X)) & " | " & Int(끝.Y * CSng(800 / 끝.Y)), 폼.좌표표시_라벨.Text)
        클릭(폼.이미지회전_버튼)
        Assert.AreEqual(링, 점(창.Image, 700, 285))
        클릭(폼.일대일_이미지보기_버튼)
        ' 1:1 sizes the box to the image's own 800×480 pixels; the resize may lag, hence the wait.
        Assert.IsTrue(대기(Function() 창.Size = New Size(800, 480), 2000), 창.Size.ToString)
        클릭(폼.미리보기_닫기_버튼)
        Assert.IsFalse(폼.Visible)
        Assert.IsTrue(C_컨트롤폼.Visible)
        ' Before any screenshot both buttons have nothing to work on.
        Using 새폼 As New 플레이어_미리보기_폼
            클릭(새폼.이미지회전_버튼)
            클릭(새폼.일대일_이미지보기_버튼)
        End Using
    End Sub

    <Test>
    Public Sub 이미지DB는_그룹의_그림을_늘어놓고_누르면_보이며_영역을_잡는다()
        이미지고르기("버튼들", 200)
        CollectionAssert.AreEqual({"버튼들", "점표시", "보라링", "주황바"}, 이미지창.이미지_목록_콤보.Items)
        ' The group's row is 70 high from 5, its children's from 95, each its image's height + 10.
        Dim 시작 = 노드("시작버튼")
        Assert.AreEqual(점(시작.IMG, 5, 5), 점(그림(이미지창.픽쳐박스), 26 + 5, 186 + 5))
        Assert.AreEqual(점(시작.IMG, 5, 5), 점(프리뷰, 5, 5))
        ' Picking an image puts its stored region into the preview's click coordinates; apply
        ' stays off until something is recaptured.
        Assert.AreEqual(시작.XYWH, 폼.마우스클릭좌표)
        Assert.IsFalse(이미지창.이미지_적용_버튼.Enabled)

        이미지고르기("보라링", 20)
        Assert.AreEqual(점(노드("보라링").IMG, 45, 10), 점(프리뷰, 45, 10))
        Assert.AreEqual(노드("보라링").XYWH, 폼.마우스클릭좌표)
    End Sub

    <Test>
    Public Sub 다른크기_폰에서_실행전_다시찍기는_실행이_찾는_곳을_자른다()
        ' 800×480 script on 1200×720: 배율 1.5; 보라링 (660,240,90,90) from the right edge, 주황바 (300,360,200,60) from the centre.
        Using 큰화면 As New Bitmap(1200, 720), 붓 As Graphics = Graphics.FromImage(큰화면)
            붓.FillRectangle(Brushes.Magenta, 990, 360, 135, 135)
            붓.FillRectangle(Brushes.Magenta, 450, 540, 300, 90)
            큰화면.Save(폰화면, Imaging.ImageFormat.Png)
        End Using
        클릭(메인.작업창_종료_버튼)
        ' Finally puts back the 800×480 screen and closes the control screen even when an assert
        ' fails, because this test reconnected to the larger phone.
        Try
            예제_USB연결()
            For Each 이름 In {"보라링", "주황바"}
                이미지고르기(이름, 20)
                클릭(이미지창.이미지_다시찍기_버튼)
                ' Each recapture's centre is magenta only if the crop landed on the scaled place,
                ' such as 보라링's 660×1.5 = 990 and 240×1.5 = 360 with side 90×1.5 = 135.
                Assert.AreEqual(자홍, 점(프리뷰, 프리뷰.Width \ 2, 프리뷰.Height \ 2), 이름)
            Next
        Finally
            File.WriteAllBytes(폰화면, 원래화면)
            클릭(메인.작업창_종료_버튼)
        End Try
    End Sub

    <Test>
    Public Sub 다시찍기_적용_저장은_새그림을_스크립에_넣고_그_그림만_바꾼다()
        화면칠하기(노드("시작버튼").XYWH, Color.Magenta)
        ' 전 keeps the script object loaded before the save, for comparing nodes afterwards.
        Dim 전줄 = File.ReadAllLines(스크립), 전 = C_스크립
        이미지고르기("버튼들", 200)
        클릭(이미지창.이미지_다시찍기_버튼)
        ' The recapture is the start button's 80×80 region, painted magenta above.
        Assert.AreEqual(New Size(80, 80), 프리뷰.Size)
        Assert.AreEqual(자홍, 점(프리뷰, 40, 40))
        Assert.IsTrue(이미지창.이미지_적용_버튼.Enabled)
        클릭(이미지창.이미지_적용_버튼)
        Assert.AreEqual(자홍, 점(노드("시작버튼").IMG, 40, 40))
        Assert.IsTrue(이미지창.이미지_저장_버튼.Enabled)
        클릭(이미지창.이미지_저장_버튼)
        ' Saving replaces C_스크립 with a newly loaded script object.
        Assert.AreNotSame(전, C_스크립)

        ' Only that image changed: every other line stays, the other images keep their pixels.
        Dim 후줄 = File.ReadAllLines(스크립)
        ' The line count stays the same; only image lines may change, and only after their last ↔.
        Assert.AreEqual(전줄.Length, 후줄.Length)
        For i = 0 To 전줄.Length - 1
            If Not 전줄(i).StartsWith("이미지↔") Then Assert.AreEqual(전줄(i), 후줄(i)) : Continue For
            StringAssert.StartsWith(전줄(i).Substring(0, 전줄(i).LastIndexOf("↔") + 1), 후줄(i))
            ' The second ↔ field is the image's name.
            Dim 이름 As String = 전줄(i).Split("↔"c)(1)
            Dim 옛 = 노드(이름, 전).IMG, 새 = 노드(이름).IMG
            ' An image with no picture before must have none after.
            If 옛 Is Nothing Then Assert.IsNull(새) : Continue For
            Assert.AreEqual(옛.Size, 새.Size, 이름)
            For y = 0 To 옛.Height - 1
                For x = 0 To 옛.Width - 1
                    ' 시작버튼 must be magenta throughout; every other image keeps each pixel.
                    Assert.AreEqual(If(이름 = "시작버튼", 자홍, 옛.GetPixel(x, y).ToArgb), 새.GetPixel(x, y).ToArgb, 이름)
                Next
            Next
        Next
        ' A phone that gives no screenshot leaves nothing to apply, not the last screenshot.
        File.Delete(폰화면)
        클릭(이미지창.이미지_다시찍기_버튼)
        ' After a failed recapture, apply stays off.
        Assert.IsFalse(이미지창.이미지_적용_버튼.Enabled)
    End Sub
End Class
