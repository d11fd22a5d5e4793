<TestFixture>
Public Class 메인폼Tests
    Private ReadOnly Property 메인 As 플레이어_메인_폼
        Get
            Return My.MyProject.Forms.플레이어_메인_폼
        End Get
    End Property

    <Test>
    Public Sub 시작하면_접속화면이_메인창_안에_있다()
        Assert.IsTrue(메인.Visible)
        Assert.AreSame(메인.접속폼_패널, C_접속폼.Parent)
        Assert.IsTrue(메인.접속폼_패널.Visible)
        StringAssert.EndsWith(버전, 메인.메인_타이틀.Text)
    End Sub
End Class
