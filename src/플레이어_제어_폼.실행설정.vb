' Drives the automation player's control panel. It starts, pauses and stops the script run on the
' runner form, shows step progress as a timer bar, and manages the saved setting files in the SET
' folder. Setting files are found by an extension built from C_창이름 plus "S". Each file's place in
' the list and whether it joins a multi-setting run are stored in its creation date, which the
' list loaders read back and the up/down handlers rewrite. Run state lives in C_작동중 and C_일시정지 on
' the runner form, so the start, pause and end checks all read and set those two flags, while
' multi-setting mode steps through C_다중파일리스트 using C_다중파일번호.
Imports System.IO

Partial Public Class 플레이어_제어_폼
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Draws the progress bar as a green strip 12 pixels high whose width is C_타임바. A zero or
    ''' negative width draws nothing, and any drawing error is swallowed so painting does not throw.
    ''' </summary>
    Private Sub 자동루틴_상황_그래프_패널_Paint(sender As System.Object, e As System.Windows.Forms.PaintEventArgs) Handles 자동루틴_상황_그래프_패널.Paint
        Try
            If C_타임바 <= 0 Then Exit Sub
            e.Graphics.FillRectangle(Brushes.Green, 0, 0, C_타임바, 12)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Moves to the next checked setting file and wraps back to the first after the last one; with
    ''' three files, index 2 becomes 0. Coordinates are then reopened for the newly chosen file.
    ''' </summary>
    Public Sub 셋_멀티변경()
        C_다중파일번호 += 1
        If C_다중파일번호 >= C_다중파일리스트.Count Then C_다중파일번호 = 0
        C_컨트롤폼.좌표오픈_루틴()
    End Sub

    ''' <summary>
    ''' Ends the current step by clearing auxiliary mode and setting the time value to its maximum,
    ''' so the graph redraws as full.
    ''' </summary>
    Public Sub 셋_상황끝()
        C_보조실행 = False
        C_타임값 = C_타임맥스
        셋_상황그래프_루틴()
    End Sub


    ''' <summary>
    ''' Called for each step of a run. It records the step's type, takes its delay as the timer
    ''' maximum and resets the elapsed value. It may then trigger a periodic restart before
    ''' refreshing the skill bar, the graph and the bound control variables.
    ''' </summary>
    Public Sub 셋_상황판(ByVal 제목 As String, ByVal 타입 As String, ByVal 보조실행 As Boolean, ByVal 딜레이 As Single)

        ' The status label changes only for the listed entries of 타입리스트; any other type keeps the
        ' previous text.
        If 타입 = 타입리스트(0) Or 타입 = 타입리스트(5) Or 타입 = 타입리스트(7) Or 타입 = 타입리스트(8) Or 타입 = 타입리스트(9) Or 타입 = 타입리스트(10) Or 타입 = 타입리스트(14) Or 타입 = 타입리스트(18) Or 타입 = 타입리스트(20) Or 타입 = 타입리스트(21) Or 타입 = 타입리스트(22) Then
            자동루틴_상황_라벨.Text = 제목 + "-" + 타입
        End If

        C_타임맥스 = 딜레이
        C_타임값 = 0
        C_LED타입 = 타입
        C_보조실행 = 보조실행
        ' A C_재실행타임 of zero turns periodic restarts off. Otherwise, once that many minutes have
        ' passed since C_타임재시작스타트, the clock is reset, the device error flag is set and the ADB
        ' side is force-closed. The method then returns early, so the graph and variables are not
        ' refreshed on that call. For example, with a value of 30 and a start 31 minutes ago, the
        ' restart fires.
        If C_재실행타임 <> 0 Then

            If (Now - C_타임재시작스타트).TotalMinutes >= C_재실행타임 Then
                C_타임재시작스타트 = Now
                C_ADB.C_기기오류 = 1 'ADB 다시시작하기
                C_ADB.셋_강제종료()
                Exit Sub
            End If
        End If

        ' Drawing failures are ignored so that the variable refresh below still runs.
        Try
            셋_스킬바_루틴()
            셋_상황그래프_루틴()
        Catch ex As Exception

        End Try

        Dim 찾은여부 As Integer
        Dim TREENODE As L_TREENode
        ' Index 0 of 컨트롤변수 is skipped; only entries from 1 onward are looked up by their 연동변수
        ' name.
        If C_스크립.컨트롤변수.Count > 1 Then

            For A = 1 To (C_스크립.컨트롤변수.Count - 1)
                TREENODE = C_스크립.배열검색2노드_루틴(C_스크립.컨트롤변수(A).연동변수, "0", 찾은여부, -99)
                ' Type 3 entries take the node's value for display, and type 5 entries get a clone
                ' of its image. Each copy sits in its own Try, so an exception, for example when
                ' no node is returned, leaves the old value in place and does not stop the loop.
                If C_스크립.컨트롤변수(A).타입 = 3 Then

                    Try
                        C_스크립.컨트롤변수(A).표시 = TREENODE.VALUE
                    Catch ex As Exception

                    End Try

                End If
                If C_스크립.컨트롤변수(A).타입 = 5 Then
                    Try
                        C_스크립.컨트롤변수(A).비트맵 = TREENODE.IMG.Clone
                    Catch ex As Exception

                    End Try

                End If
            Next
        End If

    End Sub

    ''' <summary>
    ''' Restores the idle layout once the runner form reports it is no longer working: the timer is
    ''' turned off, the save panel comes back, the buttons show their start icons, the control form
    ''' and close button are re-enabled, and both flags are cleared.
    ''' </summary>
    Public Sub 셋_오토종료_확인루틴()
        If C_플레이어_실행폼.C_작동중 = False Then
            상황판_타이머.Enabled = False
            설정저장_패널.Visible = True
            설정추가_패널.Visible = False
            오토시작_버튼.Image = 오토시작_아이콘.Image
            오토시작_버튼.Refresh()
            오토일시정지_버튼.Image = 오토일시정지_아이콘.Image
            오토일시정지_버튼.Refresh()
            C_컨트롤폼.Enabled = True
            플레이어_메인_폼.작업창_종료_버튼.Enabled = True
            C_플레이어_실행폼.C_작동중 = 0
            C_플레이어_실행폼.C_일시정지 = 0
            오토일시정지_버튼.Enabled = False
            자동루틴_상황_라벨.Text = "대기.."
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds only the multi-setting list view and C_다중파일리스트 from the SET folder and resets the
    ''' cycle to the first file; the combo box is left unchanged.
    ''' </summary>
    Public Sub 셋팅다중리스트_검색_루틴()
        파일셋팅중 = True

        셋팅_선택_리스트뷰.Items.Clear()
        C_다중파일번호 = 0

        ' Creates the SET folder on first use so that GetFiles has a folder to read.
        If Directory.Exists(My.Application.Info.DirectoryPath & "\SET") = False Then Directory.CreateDirectory(My.Application.Info.DirectoryPath & "\SET")
        Dim files() As String = Directory.GetFiles(My.Application.Info.DirectoryPath & "\SET\", "*." & C_창이름 & "S")
        ' This holds one date per file.
        Dim localdate() As String = New String(files.Length - 1) {}
        Try

            For A = 0 To files.Length - 1
                ' Each file's creation date carries its list state, as written by the up/down
                ' handlers. With a short date of the form yyyy-MM-dd, 2003-01-01 gives the sort
                ' key "03" from characters 3 and 4, and the box is checked because character 7 is
                ' "1"; a February date leaves it unchecked.
                localdate(A) = File.GetCreationTime(files(A)).ToShortDateString
                Dim oList As New ListViewItem(Mid(localdate(A), 3, 2))
                oList.SubItems.Add(IO.Path.GetFileName(files(A)).Replace("." & C_창이름 & "S", ""))

                If Mid(localdate(A), 7, 1) = "1" Then
                    oList.Checked = True

                Else
                    oList.Checked = False

                End If
                셋팅_선택_리스트뷰.Items.Add(oList)

            Next
            셋팅_선택_리스트뷰.Sort()
            ' After sorting, the checked items in display order become the multi-setting run
            ' order.
            C_다중파일리스트.Clear()

            For A = 0 To 셋팅_선택_리스트뷰.Items.Count - 1
                If 셋팅_선택_리스트뷰.Items(A).Checked = True Then C_다중파일리스트.Add(셋팅_선택_리스트뷰.Items(A).SubItems(1).Text)
            Next
        Catch ex As Exception

        End Try

        ' Starting is blocked when multi mode is selected but no file is checked, since the cycle
        ' would have nothing to run.
        If Trim(C_선택셋팅파일명) = "다중설정사용" And C_다중파일리스트.Count = 0 Then
            오토시작_버튼.Enabled = False


        Else
            오토시작_버튼.Enabled = True

        End If


        파일셋팅중 = False

    End Sub

    ''' <summary>
    ''' Rebuilds both the combo box and the multi list from the SET folder, then picks the active
    ''' setting from the command line or from the saved index.
    ''' </summary>
    Public Sub 셋팅파일리스트_검색_루틴()
        파일셋팅중 = True

        셋팅_선택_콤보.Items.Clear()
        셋팅_선택_리스트뷰.Items.Clear()

        If Directory.Exists(My.Application.Info.DirectoryPath & "\SET") = False Then Directory.CreateDirectory(My.Application.Info.DirectoryPath & "\SET")
        Dim files() As String = Directory.GetFiles(My.Application.Info.DirectoryPath & "\SET\", "*." & C_창이름 & "S")
        Dim localdate() As String

        For A = 0 To files.Length - 1
            셋팅_선택_콤보.Items.Add(IO.Path.GetFileName(files(A)).Replace("." & C_창이름 & "S", ""))
        Next

        ' When there are no setting files, only the default entry is offered, and the method
        ' returns before the multi list and selection logic run.
        If 셋팅_선택_콤보.Items.Count = 0 Then
            셋팅_선택_콤보.Items.Add("기본설정")
            C_선택셋팅파일명 = "기본설정"
            셋팅_선택_콤보.SelectedItem = "기본설정"

            Exit Sub
        End If

        셋팅_선택_콤보.Items.Add("다중설정사용")
        ' The multi-mode entry is placed after all the file names. The list view below is filled
        ' with the same date-encoded state as in 셋팅다중리스트_검색_루틴.
        localdate = New String(files.Length - 1) {}

        For A = 0 To files.Length - 1
            localdate(A) = File.GetCreationTime(files(A)).ToShortDateString
            Dim oList As New ListViewItem(Mid(localdate(A), 3, 2))
            oList.SubItems.Add(IO.Path.GetFileName(files(A)).Replace("." & C_창이름 & "S", ""))
            If Mid(localdate(A), 7, 1) = "1" Then
                oList.Checked = True
            Else
                oList.Checked = False
            End If
            셋팅_선택_리스트뷰.Items.Add(oList)

        Next
        설정다중_패널.Visible = True
        설정다중_패널.Visible = False

        셋팅_선택_리스트뷰.Sort()
        C_다중파일리스트.Clear()

        For A = 0 To 셋팅_선택_리스트뷰.Items.Count - 1
            If 셋팅_선택_리스트뷰.Items(A).Checked = True Then C_다중파일리스트.Add(셋팅_선택_리스트뷰.Items(A).SubItems(1).Text)
        Next

        ' When 자동시작_단계 is 2 and a third command-line argument exists, it picks the setting by name
        ' without regard to case. Otherwise the saved index is used while it is still within the
        ' list, with the default as fallback.
        If 자동시작_단계 = 2 And My.Application.CommandLineArgs.Count > 2 Then

            Try
                ' FindStringExact ignores case, so the lowercased argument still matches a name
                ' written with capitals. If there is no match, the selection is left unchanged.
                Dim Arg = My.Application.CommandLineArgs(2).ToLower
                자동시작_단계 = 3
                Dim 찾은번호 As Integer = 셋팅_선택_콤보.FindStringExact(Arg)
                If 찾은번호 >= 0 Then 셋팅_선택_콤보.SelectedIndex = 찾은번호
            Catch ex As Exception
                자동시작_단계 = -1
            End Try

        Else
            자동시작_단계 = -1


            ' Val turns a missing or non-numeric stored value into 0, which selects the first
            ' entry. An index past the end is ignored, and the default entry is tried instead.
            Dim 저장번호 As Integer = CInt(Val(레지아이피_가져오기(2)))
            If 저장번호 < 셋팅_선택_콤보.Items.Count Then 셋팅_선택_콤보.SelectedIndex = 저장번호
            If 셋팅_선택_콤보.SelectedIndex = -1 Then 셋팅_선택_콤보.SelectedItem = "기본설정"

        End If

        If Trim(C_선택셋팅파일명) = "다중설정사용" And C_다중파일리스트.Count = 0 Then
            오토시작_버튼.Enabled = False


        Else
            오토시작_버튼.Enabled = True

        End If
        파일셋팅중 = False

    End Sub
    ''' <summary>
    ''' Follows the same sequence as the start button: apply coordinates first, then start the run,
    ''' then return focus to the control panel.
    ''' </summary>
    Public Sub 자동_시작_루틴()
        C_컨트롤폼.좌표적용_루틴()
        오토시작_루틴()
        제어컨트롤_패널.Focus()
    End Sub

    Private Sub 오토시작_버튼_MouseClick(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles 오토시작_버튼.MouseClick
        C_컨트롤폼.좌표적용_루틴()
        오토시작_루틴()
        제어컨트롤_패널.Focus()

    End Sub
    Private Sub 오토일시정지_버튼_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles 오토일시정지_버튼.MouseClick
        오토일시정지_루틴()
    End Sub

    ''' <summary>
    ''' Toggles the run. When idle, it first cancels a still-busy background worker and polls every
    ''' 100 ms until it stops, so the new run does not begin while the old worker is busy. It then
    ''' prepares the skill script, locks the control form, sets both flags and start times, and
    ''' launches the main script loop.
    ''' </summary>
    Public Sub 오토시작_루틴()
        If C_플레이어_실행폼.C_작동중 = False Then

            If C_플레이어_실행폼.액션용_주_백그라운드.IsBusy = True Then
                C_플레이어_실행폼.액션용_주_백그라운드.CancelAsync()
                Do
                    Delay2_밀리초(100)
                Loop Until C_플레이어_실행폼.액션용_주_백그라운드.IsBusy = False
            End If

            설정다중_패널.Visible = False
            설정저장_패널.Visible = False
            설정추가_패널.Visible = False

            C_스크립.셋_스킬스크립()

            오토시작_버튼.Image = 오토시작_아이콘.BackgroundImage
            오토시작_버튼.Refresh()
            오토일시정지_버튼.Image = 오토일시정지_아이콘.Image
            오토일시정지_버튼.Refresh()
            C_컨트롤폼.Enabled = False
            플레이어_메인_폼.작업창_종료_버튼.Enabled = False
            C_미리보기폼.Hide()
            C_플레이어_실행폼.C_일시정지 = 0
            C_플레이어_실행폼.C_작동중 = 1
            오토일시정지_버튼.Enabled = True
            ' Both clocks start together, so the first periodic restart in 셋_상황판 is counted from
            ' the start of the run.
            C_타임스타트 = Now
            C_타임재시작스타트 = Now

            C_플레이어_실행폼.스크립_실행_주_루틴()
            상황판_타이머.Enabled = True
            Application.DoEvents()

        Else
            상황판_타이머.Enabled = False
            설정저장_패널.Visible = True
            설정추가_패널.Visible = False
            오토시작_버튼.Image = 오토시작_아이콘.Image
            오토시작_버튼.Refresh()
            오토일시정지_버튼.Image = 오토일시정지_아이콘.Image
            오토일시정지_버튼.Refresh()
            ' When a run is already active, the same click stops it by clearing both flags and
            ' restoring the idle layout.
            C_컨트롤폼.Enabled = True
            플레이어_메인_폼.작업창_종료_버튼.Enabled = True
            C_플레이어_실행폼.C_작동중 = 0
            C_플레이어_실행폼.C_일시정지 = 0
            오토일시정지_버튼.Enabled = False
            자동루틴_상황_라벨.Text = "대기.."
        End If
    End Sub

    ''' <summary>
    ''' Runs the end check first, so if the run has already finished, the UI is reset and the pause
    ''' toggle is skipped. Otherwise the pause flag flips between 0 and 1 and the matching icon is
    ''' shown; any other value is left alone.
    ''' </summary>
    Public Sub 오토일시정지_루틴()
        셋_오토종료_확인루틴()
        If C_플레이어_실행폼.C_작동중 <> 0 Then
            If C_플레이어_실행폼.C_일시정지 = 0 Then
                C_플레이어_실행폼.C_일시정지 = 1
                오토일시정지_버튼.Image = 오토일시정지_아이콘.BackgroundImage
                오토일시정지_버튼.Refresh()
            ElseIf C_플레이어_실행폼.C_일시정지 = 1 Then
                C_플레이어_실행폼.C_일시정지 = 0
                오토일시정지_버튼.Image = 오토일시정지_아이콘.Image
                오토일시정지_버튼.Refresh()

            End If
        End If

    End Sub
    ''' <summary>
    ''' Shows the preview form if it is hidden, then reloads it.
    ''' </summary>
    Private Sub 미리보기_셋팅_버튼_MouseClick(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles 미리보기_셋팅_버튼.MouseClick
        If C_미리보기폼.Visible = False Then C_미리보기폼.Visible = True
        C_미리보기폼.셋_뉴폼로드()
    End Sub
    Private Sub 미리보기_셋팅_버튼_Click(sender As System.Object, e As System.EventArgs) Handles 미리보기_셋팅_버튼.Click

    End Sub

    ''' <summary>
    ''' Keeps the three embedded forms the same size as the panel. Errors, such as a form that has
    ''' not yet been created, are ignored.
    ''' </summary>
    Private Sub 컨트롤폼_패널_SizeChanged(sender As Object, e As System.EventArgs) Handles 컨트롤폼_패널.SizeChanged
        Try
            C_컨트롤폼.Width = 컨트롤폼_패널.Width
            C_컨트롤폼.Height = 컨트롤폼_패널.Height
            C_미리보기폼.Width = 컨트롤폼_패널.Width
            C_미리보기폼.Height = 컨트롤폼_패널.Height
            C_플레이어_브라우저폼.Width = 컨트롤폼_패널.Width
            C_플레이어_브라우저폼.Height = 컨트롤폼_패널.Height
        Catch ex As Exception

        End Try


    End Sub
    Private Sub 컨트롤폼_패널_Paint(sender As System.Object, e As System.Windows.Forms.PaintEventArgs) Handles 컨트롤폼_패널.Paint

    End Sub

    Private Sub 자동루틴_상황_라벨_TextChanged(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub 제어컨트롤_패널_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles 제어컨트롤_패널.Paint

    End Sub


    Private Sub 오토시작_버튼_Click(sender As System.Object, e As System.EventArgs) Handles 오토시작_버튼.Click

    End Sub

    Private Sub PictureBox1_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox1.Click

    End Sub

    Private Sub 타이머_라벨_Click(sender As System.Object, e As System.EventArgs) Handles 타이머_라벨.Click

    End Sub

    Private Sub 설정저장_패널_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles 설정저장_패널.Paint

    End Sub

    Private Sub F_가상키_여부_라벨_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Shows the result of the emulator restart call in a message box.
    ''' </summary>
    Private Sub Button1_Click_1(sender As Object, e As System.EventArgs)
        MsgBox(C_ADB.가상에뮬_재시작())
    End Sub
    Private Sub Button2_Click_1(sender As Object, e As System.EventArgs)

    End Sub

    Private Sub 작업창_확대축소_버튼_Click(sender As System.Object, e As System.EventArgs)

    End Sub
    Private Sub 셋팅_저장_버튼_Click(sender As System.Object, e As System.EventArgs) Handles 셋팅_저장_버튼.Click

    End Sub

    ''' <summary>
    ''' Shows the log window owned by this form and places it against the right edge of the main
    ''' form, aligned with its top.
    ''' </summary>
    Private Sub 로그창_보기_버튼_Click(sender As System.Object, e As System.EventArgs) Handles 로그창_보기_버튼.Click
        If C_스크립_로그_폼.Visible = False Then C_스크립_로그_폼.Show(Me)
        C_스크립_로그_폼.Top = 플레이어_메인_폼.Top
        C_스크립_로그_폼.Left = 플레이어_메인_폼.Left + 플레이어_메인_폼.Width
    End Sub

    Private Sub 스피드_다운_버튼_Click(sender As System.Object, e As System.EventArgs) Handles 스피드_다운_버튼.Click
        스피드_조정_루틴(1)
    End Sub

    Private Sub 스피드_업_버튼_Click(sender As System.Object, e As System.EventArgs) Handles 스피드_업_버튼.Click
        스피드_조정_루틴(-1)
    End Sub

    ''' <summary>
    ''' The down button passes +1 and the up button passes −1. The result is clamped to 0 through 4
    ''' and used directly as the image index, so 4 + 1 stays 4. The value is then copied to the
    ''' runner form.
    ''' </summary>
    Public Sub 스피드_조정_루틴(ByVal 값 As Integer)
        C_속도 += 값
        If C_속도 < 0 Then C_속도 = 0
        If C_속도 > 4 Then C_속도 = 4
        스피드_버튼.Image = 스피드이미지.Images(C_속도)
        C_플레이어_실행폼.C_속도 = C_속도

    End Sub

    Private Sub 인식률_다운_버튼_Click(sender As System.Object, e As System.EventArgs) Handles 인식률_다운_버튼.Click
        인식률_조정_루틴(2)
    End Sub

    Private Sub 인식률_업_버튼_Click(sender As System.Object, e As System.EventArgs) Handles 인식률_업_버튼.Click
        인식률_조정_루틴(-2)
    End Sub

    ''' <summary>
    ''' Moves in steps of 2, clamped to 0 through 10. Integer division by 2 picks one of six images,
    ''' so 6 shows image 3. The value is also stored in C_추가인식률.
    ''' </summary>
    Public Sub 인식률_조정_루틴(ByVal 값 As Integer)
        C_인식률 += 값
        If C_인식률 < 0 Then C_인식률 = 0
        If C_인식률 > 10 Then C_인식률 = 10
        인식률_버튼.Image = 추가인식률이미지.Images(C_인식률 \ 2)
        C_추가인식률 = C_인식률

    End Sub

    ''' <summary>
    ''' Switches the embedded view between the browser form and the control form, and hides the
    ''' preview in both cases.
    ''' </summary>
    Private Sub 채팅창_보기_버튼_Click(sender As System.Object, e As System.EventArgs) Handles 채팅창_보기_버튼.Click
        C_미리보기폼.Visible = False
        If C_플레이어_브라우저폼.Visible = False Then
            C_플레이어_브라우저폼.Visible = True
            C_컨트롤폼.Visible = False
        Else
            C_컨트롤폼.Visible = True
            C_플레이어_브라우저폼.Visible = False
        End If

    End Sub


    ''' <summary>
    ''' Replaces the embedded browser form with a fresh one. Disposing the old form is wrapped in
    ''' Try, so a form that was never created or is already gone does not stop the rebuild.
    ''' </summary>
    Public Sub 매크로확인(ByVal 파일명 As String)
        Try
            C_플레이어_브라우저폼.Dispose()

        Catch ex As Exception

        End Try
        C_플레이어_브라우저폼 = New 플레이어_브라우저_폼
        ' A form has to be non-top-level before it can be added to a panel's Controls.
        C_플레이어_브라우저폼.TopLevel = False
        컨트롤폼_패널.Controls.Add(C_플레이어_브라우저폼)
        C_플레이어_브라우저폼.Width = 컨트롤폼_패널.Width
        C_플레이어_브라우저폼.Height = 컨트롤폼_패널.Height

        ' If the script has no chat, the browser is parked on a blank page and the chat button is
        ' disabled.
        If C_스크립.스크립채팅 = 0 Then
            채팅창_보기_버튼.Enabled = False
            C_플레이어_브라우저폼.셋_네비("about:blank")
        Else
            C_플레이어_브라우저폼.셋_채팅()
            채팅창_보기_버튼.Enabled = True

        End If
        My.Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Toggles the multi-setting panel. When shown, it is placed 8 pixels to the right of the save
    ''' panel at the same height.
    ''' </summary>
    Private Sub 셋팅_다중설정_버튼_Click(sender As Object, e As System.EventArgs) Handles 셋팅_다중설정_버튼.Click
        파일셋팅중 = True
        If 설정다중_패널.Visible = True Then
            설정다중_패널.Visible = False
        Else
            설정다중_패널.Left = 설정저장_패널.Left + 8
            설정다중_패널.Top = 설정저장_패널.Top
            설정다중_패널.Visible = True

        End If
        파일셋팅중 = False

    End Sub

    Private Sub 셋팅_닫기_버튼_Click(sender As Object, e As System.EventArgs) Handles 셋팅_닫기_버튼.Click
        설정다중_패널.Visible = False

    End Sub

    ''' <summary>
    ''' Moves the selected setting up one place by swapping its two-digit key with the item above
    ''' and re-sorting. With the selection at index 3, the item above gets "03" and the selection
    ''' gets "02". If nothing is selected, the error is ignored and the dates are still rewritten.
    ''' </summary>
    Private Sub 셋팅_업_버튼_Click(sender As Object, e As System.EventArgs) Handles 셋팅_업_버튼.Click
        Dim 날짜 As Date
        C_다중파일번호 = 0
        파일셋팅중 = True

        Try
            Dim Index As Integer = 셋팅_선택_리스트뷰.SelectedItems(0).Index
            Dim Lvi As ListViewItem = 셋팅_선택_리스트뷰.SelectedItems(0)

            If Index > 0 Then
                셋팅_선택_리스트뷰.Items(Index - 1).SubItems(0).Text = Strings.Right("0" & Index, 2)
                Lvi.SubItems(0).Text = Strings.Right("0" & Index - 1, 2)
                셋팅_선택_리스트뷰.Sort()
            End If
        Catch ex As Exception

        End Try

        ' Saves the new order and check state into each file's creation date. Position A becomes
        ' year 2000 + A, with January for a checked item and February for an unchecked one, which
        ' the list loaders decode.
        For A = 0 To 셋팅_선택_리스트뷰.Items.Count - 1
            Dim Month As Integer
            Dim Year As Integer = 2000 + A
            If 셋팅_선택_리스트뷰.Items(A).Checked = True Then
                Month = 1
            Else
                Month = 2

            End If
            날짜 = New Date(Year, Month, 1)

            File.SetCreationTime(My.Application.Info.DirectoryPath & "\SET\" & 셋팅_선택_리스트뷰.Items(A).SubItems(1).Text & "." & C_창이름 & "S", 날짜)
        Next
        C_다중파일리스트.Clear()

        For A = 0 To 셋팅_선택_리스트뷰.Items.Count - 1
            If 셋팅_선택_리스트뷰.Items(A).Checked = True Then C_다중파일리스트.Add(셋팅_선택_리스트뷰.Items(A).SubItems(1).Text)
        Next

        셋팅_선택_콤보.SelectedIndex = -1
        셋팅_선택_콤보.SelectedItem = "다중설정사용"
        파일셋팅중 = False

    End Sub

    ''' <summary>
    ''' Works like 셋팅_업_버튼_Click in the other direction. With the selection at index 3, the item
    ''' below gets "03" and the selection gets "04"; the last item cannot move down.
    ''' </summary>
    Private Sub 셋팅_다운_버튼_Click(sender As Object, e As System.EventArgs) Handles 셋팅_다운_버튼.Click
        Dim 날짜 As Date
        C_다중파일번호 = 0
        파일셋팅중 = True
        Try
            Dim Index As Integer = 셋팅_선택_리스트뷰.SelectedItems(0).Index
            Dim Lvi As ListViewItem = 셋팅_선택_리스트뷰.SelectedItems(0)

            If Index < 셋팅_선택_리스트뷰.Items.Count - 1 Then
                셋팅_선택_리스트뷰.Items(Index + 1).SubItems(0).Text = Strings.Right("0" & Index, 2)
                Lvi.SubItems(0).Text = Strings.Right("0" & Index + 1, 2)
                셋팅_선택_리스트뷰.Sort()
            End If
        Catch ex As Exception

        End Try

        ' Uses the same date encoding as the up handler, so the loaders read back the new order
        ' and check state.
        For A = 0 To 셋팅_선택_리스트뷰.Items.Count - 1
            Dim Month As Integer
            Dim Year As Integer = 2000 + A
            If 셋팅_선택_리스트뷰.Items(A).Checked = True Then
                Month = 1
            Else
                Month = 2

            End If
            날짜 = New Date(Year, Month, 1)

            File.SetCreationTime(My.Application.Info.DirectoryPath & "\SET\" & 셋팅_선택_리스트뷰.Items(A).SubItems(1).Text & "." & C_창이름 & "S", 날짜)
        Next
        C_다중파일리스트.Clear()

        For A = 0 To 셋팅_선택_리스트뷰.Items.Count - 1
            If 셋팅_선택_리스트뷰.Items(A).Checked = True Then C_다중파일리스트.Add(셋팅_선택_리스트뷰.Items(A).SubItems(1).Text)
        Next
        셋팅_선택_콤보.SelectedIndex = -1
        셋팅_선택_콤보.SelectedItem = "다중설정사용"
        파일셋팅중 = False

    End Sub

End Class
