''' <summary>
''' Checks the main window as a user drives it: the connection screen held in its panel, the guide
''' image and its timer, the title-bar buttons after a USB connection, the small and large sizes,
''' moving and resizing by dragging, the minimum width, the tray and the close question. All tests
''' share the one 메인 form, so several of them put its size or screen back with 레이븐창_확대축소(0) or the
''' close button. Mouse input is raised straight through 이벤트 on the protected handlers, in the
''' coordinates Mono delivers.
''' </summary>
<TestFixture>
Public Class 메인폼Tests
    <Test>
    Public Sub 시작하면_접속화면이_메인창_안에_있다()
        Assert.IsTrue(메인.Visible)
        Assert.AreSame(메인.접속폼_패널, C_접속폼.Parent)
        Assert.IsTrue(메인.접속폼_패널.Visible)
        StringAssert.EndsWith(버전, 시작제목)
    End Sub

    <Test>
    Public Sub 안내그림은_5초뒤_숨고_경고문보기로_다시_보이며_클릭하면_닫힌다()
        ' The image hides by itself within 8000 ms; showing it again stops 메인타이머, and a left click
        ' on it hides it and restarts the timer.
        Assert.IsTrue(대기(Function() Not 메인.기본이미지.Visible, 8000))
        클릭(메인.경고문보기)
        Assert.IsTrue(메인.기본이미지.Visible)
        Assert.IsFalse(메인.메인타이머.Enabled)
        이벤트(메인.기본이미지, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 300, 10, 0))
        Assert.IsFalse(메인.기본이미지.Visible)
        Assert.IsTrue(메인.메인타이머.Enabled)
    End Sub

    <Test>
    Public Sub 연결하면_제목표시줄_버튼이_오른쪽끝에서_디자이너의_자리에_선다()
        If 메인.제어폼_패널.Visible Then 클릭(메인.작업창_종료_버튼)
        예제_USB연결()
        ' Offsets from the client area's right edge, fixed whatever the window width after
        ' connecting: close 73, minimize 51, maximize 28.
        Assert.AreEqual(73, 메인.ClientSize.Width - 메인.작업창_종료_버튼.Right)
        Assert.AreEqual(51, 메인.ClientSize.Width - 메인.작업창_최소화_버튼.Right)
        Assert.AreEqual(28, 메인.ClientSize.Width - 메인.작업창_확대축소_버튼.Right)
    End Sub

    <Test>
    Public Sub 빼기_더하기_버튼은_작은창과_큰창을_오가고_옵션이_다시_보인다()
        예제_USB연결()
        Dim 큰높이 As Integer = 메인.Height
        클릭(메인.작업창_확대축소_버튼)
        Assert.AreEqual("+", 메인.작업창_확대축소_버튼.Text)
        Assert.AreEqual(메인.메인폼위치(1).Height, 메인.Height)
        Assert.Less(메인.Height, 큰높이)
        클릭(메인.작업창_확대축소_버튼)
        Assert.AreEqual("-", 메인.작업창_확대축소_버튼.Text)
        Assert.AreEqual(메인.메인폼위치(0).Height, 메인.Height)
        ' Mono's own record of whether an option's X window and those around it are on the screen.
        Dim 창종류 As Type = GetType(Control).Assembly.GetType("System.Windows.Forms.Hwnd")
        ' Hwnd is internal to Mono's Windows Forms; its Mapped property says whether the option
        ' control's X window is shown again after the form grows back.
        Dim 창 As Object = 창종류.GetMethod("ObjectFromHandle").Invoke(Nothing, {C_스크립.컨트롤변수(1).Handle})
        Assert.IsTrue(창종류.GetProperty("Mapped", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public).GetValue(창))
        클릭(메인.작업창_종료_버튼)
    End Sub

    ''' <summary>
    ''' Presses on 컨트롤 at 점 of the form as Mono delivers it: the cursor stands there and the form
    ''' gets the disabled control's MouseDown in that control's coordinates.
    ''' </summary>
    Private Sub 누르기(ByVal 컨트롤 As Control, ByVal 점 As Point)
        Cursor.Position = 메인.PointToScreen(점)
        이벤트(메인, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 점.X - 컨트롤.Left, 점.Y - 컨트롤.Top, 0))
    End Sub

    Private Sub 끌어놓기(ByVal 점 As Point)
        이벤트(메인, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 점.X, 점.Y, 0))
        이벤트(메인, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 점.X, 점.Y, 0))
    End Sub

    <Test>
    Public Sub 제목글자를_끌면_끈만큼_옮긴다()
        메인.Location = New Point(100, 100)
        누르기(메인.메인_타이틀, New Point(30, 12))
        끌어놓기(New Point(90, -28))
        ' Dragged from 30,12 to 90,-28, a move of 60,-40, so 100,100 becomes 160,60.
        Assert.AreEqual(New Point(160, 60), 메인.Location)
    End Sub

    <Test>
    Public Sub 오른쪽_아래_모서리와_두_가장자리를_끌면_끈만큼_커진다()
        메인.Location = New Point(100, 100)
        Dim 크기 As Size = 메인.Size
        Dim 안 As Size = 메인.ClientSize
        누르기(메인.플레이어_폼_배경색_바탕, New Point(안.Width - 3, 안.Height - 3))
        끌어놓기(New Point(안.Width + 17, 안.Height + 7))
        Assert.AreEqual(New Size(크기.Width + 20, 크기.Height + 10), 메인.Size)
        누르기(메인.플레이어_폼_배경색_바탕, New Point(안.Width + 17, 100))
        끌어놓기(New Point(안.Width + 27, 100))
        Assert.AreEqual(New Size(크기.Width + 30, 크기.Height + 10), 메인.Size)
        누르기(메인.플레이어_폼_배경색_바탕, New Point(100, 안.Height + 7))
        끌어놓기(New Point(100, 안.Height + 12))
        Assert.AreEqual(New Size(크기.Width + 30, 크기.Height + 15), 메인.Size)
        Assert.AreEqual(New Point(100, 100), 메인.Location)
        메인.레이븐창_확대축소(0)
    End Sub

    <Test>
    Public Sub 좁은_스크립트의_창도_큰창의_최소폭을_지킨다()
        메인.레이븐창_확대축소(3, 200 + C_창두께 * 2 + 52)
        ' 200 + two borders + 52 is narrower than the large size, yet the window keeps 메인폼위치(0)'s
        ' width.
        Assert.AreEqual(메인.메인폼위치(0).Width, 메인.Width)
        메인.레이븐창_확대축소(0)
    End Sub

    <Test>
    Public Sub 최소화하면_트레이로_숨고_보이기로_돌아온다()
        클릭(메인.작업창_최소화_버튼)
        Assert.IsFalse(메인.Visible)
        메인.트레이메뉴_보이기.PerformClick()
        Assert.IsTrue(메인.Visible)
        ' Showing from the tray menu also hides the tray icon.
        Assert.IsFalse(메인.플레이어_트레이.Visible)
    End Sub

    <Test>
    Public Sub 닫기에_아니오로_답하면_창이_남는다()
        응답 = DialogResult.No
        메인.Close()
        대기(Function() 메시지들.Count > 0 AndAlso 메시지들.Last.EndsWith("를 종료하시겠습니까"))
        응답 = DialogResult.OK
        ' 응답 is put back to OK before the asserts, so a failing assert cannot leave No as the
        ' answer for later tests.
        StringAssert.EndsWith("를 종료하시겠습니까", 메시지들.Last)
        Assert.IsFalse(메인.IsDisposed)
        Assert.IsTrue(메인.Visible)
    End Sub
End Class
