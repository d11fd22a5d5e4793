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
        Assert.IsTrue(대기(Function() Not 메인.기본이미지.Visible, 8000))
        클릭(메인.경고문보기)
        Assert.IsTrue(메인.기본이미지.Visible)
        Assert.IsFalse(메인.메인타이머.Enabled)
        이벤트(메인.기본이미지, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 300, 10, 0))
        Assert.IsFalse(메인.기본이미지.Visible)
        Assert.IsTrue(메인.메인타이머.Enabled)
    End Sub

    <Test>
    Public Sub 빼기_더하기_버튼은_작은창과_큰창을_오간다()
        Dim 큰높이 As Integer = 메인.Height
        클릭(메인.작업창_확대축소_버튼)
        Assert.AreEqual("+", 메인.작업창_확대축소_버튼.Text)
        Assert.AreEqual(메인.메인폼위치(1).Height, 메인.Height)
        Assert.Less(메인.Height, 큰높이)
        클릭(메인.작업창_확대축소_버튼)
        Assert.AreEqual("-", 메인.작업창_확대축소_버튼.Text)
        Assert.AreEqual(메인.메인폼위치(0).Height, 메인.Height)
    End Sub

    <Test>
    Public Sub 창은_끌어서_옮기고_오른쪽아래_모서리를_끌어_키운다()
        Dim 위치 As Point = 메인.Location
        이벤트(메인, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 100, 100, 0))
        이벤트(메인, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 130, 110, 0))
        이벤트(메인, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 130, 110, 0))
        Assert.AreEqual(New Point(위치.X + 30, 위치.Y + 10), 메인.Location)

        Dim 크기 As Size = 메인.Size
        이벤트(메인, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 크기.Width - 3, 크기.Height - 3, 0))
        이벤트(메인, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 크기.Width + 17, 크기.Height + 7, 0))
        이벤트(메인, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
        Assert.AreEqual(New Size(크기.Width + 20, 크기.Height + 10), 메인.Size)
        메인.레이븐창_확대축소(0)
    End Sub

    <Test>
    Public Sub 최소화하면_트레이로_숨고_보이기로_돌아온다()
        클릭(메인.작업창_최소화_버튼)
        Assert.IsFalse(메인.Visible)
        메인.IMD_보이기.PerformClick()
        Assert.IsTrue(메인.Visible)
        Assert.IsFalse(메인.플레이어_트레이.Visible)
    End Sub

    <Test>
    Public Sub 닫기에_아니오로_답하면_창이_남는다()
        응답 = DialogResult.No
        메인.Close()
        대기(Function() 메시지들.Count > 0 AndAlso 메시지들.Last.EndsWith("를 종료하시겠습니까"))
        응답 = DialogResult.OK
        StringAssert.EndsWith("를 종료하시겠습니까", 메시지들.Last)
        Assert.IsFalse(메인.IsDisposed)
        Assert.IsTrue(메인.Visible)
    End Sub
End Class
