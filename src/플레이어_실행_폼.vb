Imports System.Threading

''' <summary>
''' Runs the selected script. Never shown: it holds the run worker, the run
''' flags the control form sets, and the window handle through which the worker reaches the UI
''' thread (Mono's X11 driver is not thread-safe, so every control is touched there).
''' </summary>
Public Class 플레이어_실행_폼
    Inherits Form
    Public C_작동중 As Integer = 0
    Public C_일시정지 As Integer = 0
    Public C_속도 As Integer = 0
    Public WithEvents 액션용_주_백그라운드 As New System.ComponentModel.BackgroundWorker With {.WorkerSupportsCancellation = True, .WorkerReportsProgress = True}

    ''' <summary>Called on the UI thread by 제어폼.오토시작_루틴 after C_스크립.셋_스킬스크립.</summary>
    Public Sub 스크립_실행_주_루틴()
        ' The handle is made here, on the UI thread, so that UI_실행 reaches this thread.
        Dim 핸들 As IntPtr = Handle
        C_컨트롤폼.좌표해상도조절()
        C_스크립_로그_폼.로그_리스트.Items.Clear()
        If 액션용_주_백그라운드.IsBusy = False Then 액션용_주_백그라운드.RunWorkerAsync()
    End Sub

    ''' <summary>Runs 작업 on the UI thread and waits for it.</summary>
    Public Sub UI_실행(ByVal 작업 As Action)
        Try
            If IsDisposed Then Exit Sub
            ' Before the first run there is no handle: the caller is then the UI thread itself.
            If InvokeRequired Then Invoke(작업) Else 작업()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub 액션용_주_백그라운드_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles 액션용_주_백그라운드.DoWork
        Do
            ' The rerun time has passed (셋_상황판): adb is restarted and the run begins again.
            If C_ADB.C_기기오류 = 1 Then
                Dim 재시작 As String = C_ADB.가상에뮬_재시작()
                로그_루틴("", "재시작", 재시작)
                C_ADB.C_기기오류 = 0
                C_스크립.셋_스킬스크립()
            End If
            If 패스_실행_루틴() = False Then
                If C_ADB.C_기기오류 = 1 And C_작동중 = 1 Then Continue Do
                Exit Do
            End If
            UI_실행(Sub() C_제어폼.셋_상황끝())
            If Trim(C_선택셋팅파일명) <> "다중설정사용" Then Exit Do
            UI_실행(Sub() C_제어폼.셋_멀티변경())
            C_스크립.셋_스킬스크립()
        Loop
        UI_실행(Sub()
                    C_작동중 = 0
                    C_제어폼.셋_오토종료_확인루틴()
                End Sub)
        C_작동중 = 0
    End Sub

    ''' <summary>One pass over the steps: True when the steps ran out, False when the run was stopped.</summary>
    Private Function 패스_실행_루틴() As Boolean
        Do
            Do While C_일시정지 = 1 And C_작동중 = 1
                Thread.Sleep(20)
            Loop
            If C_작동중 = 0 Then Return False
            If C_스크립.스텝포인터 < 0 Or C_스크립.스텝포인터 >= C_스크립.스텝변수.Count Then Return True

            Dim 번호 As Integer = C_스크립.스텝포인터
            Dim 스텝() As String = C_스크립.스텝변수(번호)
            Dim 대기시간 As Double = Val(스텝(4)) * (1 + C_속도 / 2)
            Dim 서브안 As Boolean = C_스크립.호출스택.Count > 0
            UI_실행(Sub() C_제어폼.셋_상황판(스텝(0), 스텝(1), 서브안, 대기시간))
            ' 셋_상황판 ends the run when the rerun time has passed (C_기기오류 = 1).
            If C_ADB.C_기기오류 = 1 Then C_작동중 = 1 : Return False
            If C_작동중 = 0 Then Return False

            Dim 결과 As String = C_스크립.스텝_실행_루틴()
            로그_루틴((번호 + 1) & " " & 스텝(0), 스텝(1), 결과)

            ' The wait does not count while paused, and ends at once when the run is stopped.
            Dim 남은 As Double = 대기시간 * 1000
            Dim 이전 As Date = Now
            Do While 남은 > 0 And C_작동중 = 1
                Thread.Sleep(10)
                If C_일시정지 = 0 Then 남은 -= (Now - 이전).TotalMilliseconds
                이전 = Now
            Loop
        Loop
    End Function

    Private Sub 로그_루틴(ByVal 스텝 As String, ByVal 타입 As String, ByVal 결과 As String)
        Dim 시간 As Date = Now
        Try
            BeginInvoke(New Action(Sub() C_스크립_로그_폼.로그_추가(시간, 스텝, 타입, 결과)))
        Catch ex As Exception
        End Try
    End Sub
End Class
