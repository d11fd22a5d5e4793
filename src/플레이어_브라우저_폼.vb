Public Class 플레이어_브라우저_폼

    ''' <summary>
    ''' Stopping first ends any load still in progress before the new address.
    ''' </summary>
    Public Sub 셋_네비(ByVal 주소 As String)

        Me.Hide()
        웹브라우저.Stop()
        웹브라우저.Navigate(주소)

    End Sub


    Public Sub 셋_채팅()

        Me.Hide()
        Dim 페이지 As String = ""
        스크립_클래스_모듈.웹페이지생성2(3, 페이지)
        ' DocumentText loads the page into a new document once the browser is ready; until then
        ' Document is Nothing or the old page, so nothing is written into it here.
        웹브라우저.DocumentText = 페이지
        웹브라우저.Refresh()

    End Sub

    Private Sub 플레이어_브라우저_폼_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason <> CloseReason.UserClosing Then Exit Sub
        Me.Hide()
        ' Cancelling a user's close keeps the form and its browser for reuse; only disposing the
        ' form releases the browser. A logoff or application exit is let through.
        e.Cancel = True
    End Sub

    Private Sub 플레이어_브라우저_폼_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        웹브라우저.Dispose()

    End Sub

    Private Sub 플레이어_브라우저_폼_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
