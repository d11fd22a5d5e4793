' Lets the user pick a script from the SCRIPT folder and then connect a phone through adb over
' WiFi or USB. Connect buttons set 메세지_패널.Tag and show a prompt; OK turns the tag into a job code
' for the background worker. ADB접속번호 carries that code into DoWork and a result code back to
' RunWorkerCompleted. On success, RunWorkerCompleted swaps the main form's panels and loads the
' control form. Command-line arguments (script name, then device name) drive an unattended start
' that moves 자동시작_단계 from 0 to 1 to 2, or to -1 on any failure.
Imports System.IO
Imports System.ComponentModel

Public Class 플레이어_접속_폼
    ''' <summary>
    ''' Job code for the worker: 1 lists devices, 2 runs COM_TCPIP, 3 connects over WiFi, 4 over
    ''' USB. DoWork overwrites it with 35 (WiFi failed), 45 (USB failed) or 0 (no address), and
    ''' RunWorkerCompleted branches on that value.
    ''' </summary>
    Dim ADB접속번호 As Integer
    ''' <summary>
    ''' Device address the jobs act on. It follows 와이파이주소_라벨 and the first cell of the selected row.
    ''' </summary>
    Dim ADB선택목록텍스트 As String
    ''' <summary>
    ''' Becomes True only after a device list has been rebuilt. This keeps SelectionChanged quiet
    ''' while rows are cleared and added, and releases the wait loop in Load.
    ''' </summary>
    Dim 선택중 As Boolean=False
    Dim 기기검색완료 As Integer =0
#Region "폼종료"
    ''' <summary>
    ''' A user's close only hides the form, so the form and its worker survive for the next time
    ''' it is shown; a logoff or application exit is let through.
    ''' </summary>
    Private Sub 접속_폼_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        If e.CloseReason <> CloseReason.UserClosing Then Exit Sub
        Me.Hide()
        e.Cancel = True
    End Sub
#End Region
#Region "자동접속"
    ''' <summary>
    ''' Finishes the unattended start: it picks the phone whose name matches the second argument and
    ''' runs the WiFi job without the user pressing OK.
    ''' </summary>
    Private Sub 플레이어_접속_폼_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown

        Try
            ' 자동시작_단계 is 1 only when Load matched the script argument. The second argument is then
            ' compared with the name column, which is Cells(1), not the address.
            If 자동시작_단계 = 1 And My.Application.CommandLineArgs.Count > 1 Then
                Dim 기기이름 As String = My.Application.CommandLineArgs(1).ToLower
                ' With no devices listed, nothing can match, so the unattended start is abandoned.
                If 디바이스_리스트_뷰.RowCount = 0 Then
                    자동시작_단계 = -1
                    Exit Sub
                End If
                For 행번호 As Integer = 0 To 디바이스_리스트_뷰.RowCount - 1

                    ' Only the first matching row is used. A Nothing name cell throws here, and
                    ' the Catch sets the stage to -1. If no row matches, the stage stays at 1.
                    If 디바이스_리스트_뷰.Rows(행번호).Cells(1).Value.ToString.ToLower = 기기이름 Then
                        디바이스_리스트_뷰.Rows(행번호).Selected = True
                        백그라운드_WIFI연결_루틴()
                        ' Selecting the row has already copied its address into ADB선택목록텍스트 through
                        ' SelectionChanged, because 선택중 is True by now. 메세지_처리_루틴 then reads Tag
                        ' 2, set by the WiFi routine, and starts job 3.
                        Delay2_밀리초(500)
                        메세지_패널.Visible = False
                        자동시작_단계 = 2
                        메세지_처리_루틴()
                        Delay2_밀리초(500)
                        Exit For
                    End If

                Next
            End If

        Catch ex As Exception
            자동시작_단계 = -1
        End Try

    End Sub

#End Region
#Region "로드시작"
    ''' <summary>
    ''' Sizes the form to its panel and restores the last WiFi address. It then starts listing
    ''' devices (job 1) in the background while the scripts are scanned. With arguments, it tries
    ''' the first stage of the unattended start.
    ''' </summary>
    Private Sub 접속_폼_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Width = 접속_패널.Width
        Me.Height = 접속_패널.Height

        메세지_패널.Top = 2
        와이파이주소_라벨.Text = 레지아이피_가져오기(1)
        ' With nothing stored in registry slot 1, the label starts with this address prefix for
        ' the user to complete.
        If 와이파이주소_라벨.Text = "" Then 와이파이주소_라벨.Text = "192.168.0."
        ADB선택목록텍스트 = 와이파이주소_라벨.Text

        백그라운드_시작시연결_루틴()
        스크립파일리스트_검색_루틴()
        ' With no script, the connect labels are disabled and no unattended start is attempted.
        If 스크립트이름_콤보.Items.Count = 0 Then
            WIFI연결_라벨.Enabled = False
            USB연결_라벨.Enabled = False
            Exit Sub
        End If

        Try
            ' Runs only on the first pass (stage 0) and only when a script name was given.
            If 자동시작_단계 = 0 And My.Application.CommandLineArgs.Count > 0 Then

                Dim 선택대기시간 As Integer = 0

                ' Waits for job 1 to finish filling the device list. After 101 rounds of
                ' Delay2_밀리초(100), about ten seconds, it gives up. This also happens when no
                ' device was found, because RunWorkerCompleted then leaves 선택중 False.
                Do
                    Delay2_밀리초(100)
                    선택대기시간 += 1
                    If 선택중 = True Then Exit Do
                    If 선택대기시간 > 100 Then 자동시작_단계 = -1 : Exit Sub
                Loop

                ' The entry that equals the argument without regard to case, as Windows file names
                ' do, is selected; with none, the selection stays and the check below fails.
                Try
                    스크립트이름_콤보.SelectedItem = 스크립트이름_콤보.Items(스크립트이름_콤보.FindStringExact(My.Application.CommandLineArgs(0)))
                Catch ex As Exception

                End Try

                ' If nothing is selected, SelectedItem is Nothing and the call throws. The stage
                ' then stays 0 and is turned into -1 below.
                Try
                    If 스크립트이름_콤보.SelectedItem.ToString.ToLower = My.Application.CommandLineArgs(0).ToLower Then
                        자동시작_단계 = 1
                    End If
                Catch ex As Exception

                End Try
                If 자동시작_단계 = 0 Then 자동시작_단계 = -1
                ' Mono raises Shown during the wait above, before 자동시작_단계 is 1, so the phone is picked here.
                If 자동시작_단계 = 1 Then OnShown(EventArgs.Empty)


            End If

        Catch ex As Exception

            자동시작_단계 = -1
        End Try


    End Sub
#End Region
#Region "부속폼조작"
    ''' <summary>
    ''' Shows the "connect USB cable" prompt with Tag 1; OK then re-lists the devices.
    ''' </summary>
    Private Sub 기본폰연결_라벨_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles 기본폰연결_라벨.MouseClick

        백그라운드_기본폰연결_루틴()

    End Sub

    ''' <summary>
    ''' Does the same as 기본폰연결, but first calls 셋_ADB_KILL so the device list is built afresh.
    ''' </summary>
    Private Sub 기본폰리셋_라벨_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles 기본폰리셋_라벨.MouseClick

        My.Application.DoEvents()
        트리뷰_모듈.검색기기목록.셋_ADB_KILL()
        백그라운드_기본폰연결_루틴()

    End Sub

    ''' <summary>
    ''' Starts job 2 at once, with no prompt. Its completion (code 2) changes nothing on screen.
    ''' </summary>
    Private Sub 기본폰포트_버튼_MouseClick(sender As Object, e As MouseEventArgs) Handles 기본폰포트_버튼.MouseClick

        접속용_백그라운드_스타트_루틴(2)

    End Sub

    ''' <summary>
    ''' Every key release that leaves a text 겟_와이파이확인 accepts (returns 1) saves it to registry slot
    ''' 1. Enter also opens the WiFi prompt.
    ''' </summary>
    Private Sub 와이파이주소_라벨_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles 와이파이주소_라벨.KeyUp

        If 트리뷰_모듈.검색기기목록.겟_와이파이확인(와이파이주소_라벨.Text) = 1 Then
            Try
                레지아이피_저장(1, 와이파이주소_라벨.Text)
            Catch ex As Exception

            End Try
            If e.KeyCode = Keys.Enter Then 백그라운드_WIFI연결_루틴()
        End If
    End Sub

    ''' <summary>
    ''' Unlike KeyUp, this saves the text without checking it first.
    ''' </summary>
    Private Sub WIFI연결_라벨_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles WIFI연결_라벨.MouseClick

        Try
            레지아이피_저장(1, 와이파이주소_라벨.Text)
        Catch ex As Exception

        End Try
        백그라운드_WIFI연결_루틴()

    End Sub

    Private Sub USB연결_라벨_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles USB연결_라벨.MouseClick

        백그라운드_USB연결_루틴()

    End Sub

    ''' <summary>
    ''' Sets which connect controls are usable for the current text. A text containing "local"
    ''' enables WiFi and USB. An accepted WiFi address enables only WiFi. Otherwise USB and the port
    ''' button need a selected row and a check result of 0.
    ''' </summary>
    Private Sub 와이파이주소_라벨_TextChanged(sender As Object, e As EventArgs) Handles 와이파이주소_라벨.TextChanged

        Try

            ' InStr is 1-based and, with CompareMethod.Text, ignores case. So "LOCALHOST:5555"
            ' gives a value above 0.
            If InStr(와이파이주소_라벨.Text, "local", CompareMethod.Text) > 0 Then
                WIFI연결_라벨.Enabled = True
                USB연결_라벨.Enabled = True
                기본폰포트_버튼.Enabled = False

            ElseIf 트리뷰_모듈.검색기기목록.겟_와이파이확인(와이파이주소_라벨.Text) = 1 Then


                WIFI연결_라벨.Enabled = True
                USB연결_라벨.Enabled = False
                기본폰포트_버튼.Enabled = False
            Else
                WIFI연결_라벨.Enabled = False
                ' Any check result other than 0 or 1 leaves USB and the port button disabled.
                If 디바이스_리스트_뷰.SelectedRows.Count > 0 And 트리뷰_모듈.검색기기목록.겟_와이파이확인(와이파이주소_라벨.Text) = 0 Then
                    USB연결_라벨.Enabled = True
                    기본폰포트_버튼.Enabled = True
                Else
                    USB연결_라벨.Enabled = False
                    기본폰포트_버튼.Enabled = False
                End If

            End If

            ADB선택목록텍스트 = 와이파이주소_라벨.Text
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Writing the label also raises TextChanged, which re-checks the buttons for the new address.
    ''' </summary>
    Private Sub 디바이스_리스트_뷰_SelectionChanged(sender As Object, e As EventArgs) Handles 디바이스_리스트_뷰.SelectionChanged
        Try

            If 선택중 = True AndAlso 디바이스_리스트_뷰.SelectedRows.Count > 0 Then
                ADB선택목록텍스트 = 디바이스_리스트_뷰.SelectedRows(0).Cells(0).Value
                와이파이주소_라벨.Text = 디바이스_리스트_뷰.SelectedRows(0).Cells(0).Value
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub 메세지_캔슬_버튼_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles 메세지_캔슬_버튼.MouseClick
        메세지_패널.Visible = False

    End Sub

    Private Sub 메세지_오케이_버튼_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles 메세지_오케이_버튼.MouseClick

        메세지_패널.Visible = False
        메세지_처리_루틴()

    End Sub

    ''' <summary>
    ''' Turns the prompt tag into a job: tag 1 becomes job 1, 2 becomes 3, 3 becomes 4. Any other
    ''' tag does nothing.
    ''' </summary>
    Private Sub 메세지_처리_루틴()

        If 메세지_패널.Tag = 1 Then
            My.Application.DoEvents()
            접속용_백그라운드_스타트_루틴(1)

        ElseIf 메세지_패널.Tag = 2 Then
            My.Application.DoEvents()
            접속용_백그라운드_스타트_루틴(3)

        ElseIf 메세지_패널.Tag = 3 Then
            My.Application.DoEvents()
            접속용_백그라운드_스타트_루틴(4)

        End If

    End Sub

#End Region
#Region "백그라운드워커"

    ''' <summary>
    ''' Runs job 1 without a prompt; only Load calls it.
    ''' </summary>
    Private Sub 백그라운드_시작시연결_루틴()

        플레이어_메인_폼.상황_라벨.Text = ""
        접속용_백그라운드_스타트_루틴(1)

    End Sub

    Private Sub 백그라운드_기본폰연결_루틴()

        플레이어_메인_폼.상황_라벨.Text = ""
        메세지_패널.Tag = 1
        메세지_타이틀_라벨.Text = "USB케이블을 연결하세요"
        메세지_패널.Visible = True
    End Sub

    Private Sub 백그라운드_WIFI연결_루틴()
        플레이어_메인_폼.상황_라벨.Text = ""
        메세지_패널.Tag = 2
        메세지_타이틀_라벨.Text = "USB케이블 분리 가능합니다."
        메세지_패널.Visible = True
    End Sub

    Private Sub 백그라운드_USB연결_루틴()
        플레이어_메인_폼.상황_라벨.Text = ""
        메세지_패널.Tag = 3
        메세지_타이틀_라벨.Text = "USB케이블을 연결하세요"
        메세지_패널.Visible = True
    End Sub

    Public Sub 접속용_백그라운드_스타트_루틴(ByVal 번호 As Integer)

        ' RunWorkerAsync throws while the worker is busy, so this waits for the running job to end
        ' first. The job code is set only after the wait, so a running job still reads its own code
        ' when it completes.
        Do While 접속용_백그라운드.IsBusy = True
            Delay2_밀리초(100)
        Loop
        ADB접속번호 = 번호
        접속용_백그라운드.RunWorkerAsync()

    End Sub

    ''' <summary>
    ''' Runs on the worker thread. The WiFi and USB chains stop at the first step that returns False
    ''' and record 35 or 45 for RunWorkerCompleted.
    ''' </summary>
    Private Sub 접속용_백그라운드_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles 접속용_백그라운드.DoWork

        Select Case ADB접속번호


            Case 1
                C_ADB.COM_DEVICES()
                Exit Sub

            ' Job 2 passes the current address to COM_TCPIP, and no result code is set.
            Case 2

                C_ADB.COM_TCPIP(ADB선택목록텍스트)
                Exit Sub

            Case 3

                Dim 연결모드 As String = "와이파이"

                If C_ADB.COM_WIFI_CONNECT(ADB선택목록텍스트, 연결모드) = False Then ADB접속번호 = 35 : Exit Sub
                If C_ADB.COM_WIFI_SEL_NAME(ADB선택목록텍스트) = False Then ADB접속번호 = 35 : Exit Sub
                If C_ADB.COM_EMUL_NO() = False Then ADB접속번호 = 35 : Exit Sub
                If C_ADB.COM_RESOLUCTION(C_스크립.스크립스타일) = False Then ADB접속번호 = 35 : Exit Sub

                Exit Sub


            ' Case 4 has no body, so control leaves the Select and goes on to the USB chain below.
            ' Codes 1 to 3 have already exited.
            Case 4

            Case Else
                Exit Sub

        End Select

        ' With an empty address, code 0 makes RunWorkerCompleted do nothing.
        If ADB선택목록텍스트 = "" Then ADB접속번호 = 0 : Exit Sub

        If C_ADB.COM_USB_CONNECT(ADB선택목록텍스트) = False Then ADB접속번호 = 45 : Exit Sub
        If C_ADB.COM_USB_SEL_NAME(ADB선택목록텍스트) = False Then ADB접속번호 = 45 : Exit Sub
        If C_ADB.COM_EMUL_NO() = False Then ADB접속번호 = 45 : Exit Sub
        If C_ADB.COM_RESOLUCTION(C_스크립.스크립스타일) = False Then ADB접속번호 = 45 : Exit Sub

    End Sub

    ''' <summary>
    ''' Runs after DoWork and reads the code that DoWork left in ADB접속번호. Failure codes are shown
    ''' and then reset to 0, so the next run starts clean.
    ''' </summary>
    Private Sub 접속용_백그라운드_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles 접속용_백그라운드.RunWorkerCompleted

        Select Case ADB접속번호
            Case 35

                플레이어_메인_폼.상황_라벨.Text = "WIFI 연결 실패"
                My.Application.DoEvents()
                ADB접속번호 = 0
                Exit Sub

            Case 45

                플레이어_메인_폼.상황_라벨.Text = "연결된 디바이스 없음"
                My.Application.DoEvents()
                ADB접속번호 = 0
                Exit Sub

            ' Rebuilds the grid from C_ADB's two parallel lists. The address goes in column 0 and
            ' the name in column 1, at the same index in both lists.
            Case 1

                선택중 = False
                Try
                    디바이스_리스트_뷰.ClearSelection()
                    디바이스_리스트_뷰.Rows.Clear()
                Catch ex As Exception

                End Try
                If C_ADB.제어디바이스리스트.Count = 0 Then
                    플레이어_메인_폼.상황_라벨.Text = "연결된 디바이스 없음"
                    ' Leaving here keeps 선택중 False, so the wait loop in Load runs out and sets 자동시작_단계
                    ' to -1.
                    Exit Sub
                End If
                For index = 0 To C_ADB.제어디바이스리스트.Count - 1

                    Try
                        ' Dim 행(1) makes two elements, indexes 0 and 1. A row that fails to add is
                        ' skipped and the rest still load.
                        Dim 행(1) As String
                        행(0) = C_ADB.제어디바이스리스트(index)
                        행(1) = C_ADB.제어디바이스리스트명(index)
                        디바이스_리스트_뷰.Rows.Add(행)

                    Catch ex As Exception

                    End Try

                Next
                ' No row is left selected, so the user or the unattended start must pick one. 선택중
                ' becomes True only after this, so the clearing does not overwrite the address.
                Try
                    디바이스_리스트_뷰.ClearSelection()
                Catch ex As Exception

                End Try

                선택중 = True

            ' After a WiFi success, this shows the window buttons, stops the main timer and swaps
            ' the connect panel for the control panel. Then it loads the control form and its
            ' settings list.
            Case 3
                플레이어_메인_폼.상황_라벨.Text = "WIFI 연결 성공"
                플레이어_메인_폼.작업창_확대축소_버튼.Visible = True
                플레이어_메인_폼.작업창_최소화_버튼.Visible = True
                플레이어_메인_폼.작업창_종료_버튼.Visible = True

                플레이어_메인_폼.메인타이머.Enabled = False

                플레이어_메인_폼.접속폼_패널.Visible = False
                플레이어_메인_폼.제어폼_패널.Visible = True
                My.Application.DoEvents()

                C_컨트롤폼.셋_뉴폼로드()
                C_제어폼.셋팅파일리스트_검색_루틴()
            ' Case 4 does the same steps as Case 3, but shows the control panel only after
            ' DoEvents.
            Case 4
                플레이어_메인_폼.상황_라벨.Text = "USB 연결 성공"
                플레이어_메인_폼.작업창_확대축소_버튼.Visible = True
                플레이어_메인_폼.작업창_최소화_버튼.Visible = True
                플레이어_메인_폼.작업창_종료_버튼.Visible = True

                플레이어_메인_폼.메인타이머.Enabled = False

                플레이어_메인_폼.접속폼_패널.Visible = False
                My.Application.DoEvents()

                플레이어_메인_폼.제어폼_패널.Visible = True
                C_컨트롤폼.셋_뉴폼로드()
                C_제어폼.셋팅파일리스트_검색_루틴()
                Exit Sub
            Case 0, 2

        End Select

    End Sub

#End Region

#Region "스크립트파일"
    ''' <summary>
    ''' Refills the combo with the SCRIPT folder's .ST1 files and creates the folder if it is
    ''' missing. Entries whose path contains "SCRIPT.ST1" or "샘플" are left out.
    ''' </summary>
    Private Sub 스크립파일리스트_검색_루틴()



        스크립트이름_콤보.Items.Clear()

        If Directory.Exists(My.Application.Info.DirectoryPath & "\SCRIPT") = False Then
            Directory.CreateDirectory(My.Application.Info.DirectoryPath & "\SCRIPT")
        End If

        Dim 총파일수, 검색파일수 As Integer
        Dim 스크립파일리스트 As String()

        스크립파일리스트 = Directory.GetFiles(My.Application.Info.DirectoryPath & "\SCRIPT\", "*.ST1")
        총파일수 = 스크립파일리스트.Length

        For 검색파일수 = 0 To 총파일수 - 1
            ' The test runs on the full path, not only on the file name, and it ignores case.
            If InStr(스크립파일리스트(검색파일수), "SCRIPT.ST1", CompareMethod.Text) = 0 And InStr(스크립파일리스트(검색파일수), "샘플", CompareMethod.Text) = 0 Then
                스크립트이름_콤보.Items.Add(IO.Path.GetFileName(스크립파일리스트(검색파일수)).Replace(".ST1", ""))
            End If
        Next
        ' With an empty list nothing gets selected, and Load then disables the connect labels.
        If 스크립트이름_콤보.Items.Count = 0 Then
            MsgBox("스크립트파일이 없습니다.")
            Exit Sub
        End If
        스크립트이름_콤보.SelectedIndex = 0


    End Sub

    ''' <summary>
    ''' Applies the selected script to the main form: the &lt;name&gt;_MAIN.PNG background, the .ST1
    ''' data, the titles, and the &lt;name&gt;.ICO icon. It reads the combo through C_접속폼.
    ''' </summary>
    Private Sub 스크립트이름_콤보_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 스크립트이름_콤보.SelectedIndexChanged
        와이파이주소_라벨.Focus()
        If File.Exists(My.Application.Info.DirectoryPath & "\SCRIPT\" & C_접속폼.스크립트이름_콤보.SelectedItem & "_MAIN.PNG") = True Then
            Try
                ' The image is read through a read-only FileStream, and a clone is put on the main
                ' form. Any failure while reading leaves the previous background in place.
                Using 이미지파일 As System.IO.FileStream = New System.IO.FileStream(My.Application.Info.DirectoryPath & "\SCRIPT\" & C_접속폼.스크립트이름_콤보.SelectedItem & "_MAIN.PNG", System.IO.FileMode.Open, System.IO.FileAccess.Read)
                    Dim MyImage As Image = System.Drawing.Image.FromStream(이미지파일)
                    이미지파일.Close()
                    플레이어_메인_폼.플레이어_폼_배경색_바탕.Image = CType(MyImage.Clone, Image)
                    MyImage.Dispose()
                End Using


            Catch ex As Exception

            End Try

        Else
            플레이어_메인_폼.플레이어_폼_배경색_바탕.Image = Nothing

        End If

        If File.Exists(My.Application.Info.DirectoryPath & "\SCRIPT\" & C_접속폼.스크립트이름_콤보.SelectedItem & ".ST1") = True Then
            플레이어_메인_폼.스크립_정보불러오기_루틴(My.Application.Info.DirectoryPath & "\SCRIPT\" & C_접속폼.스크립트이름_콤보.SelectedItem & ".ST1")
        End If
        플레이어_메인_폼.스크립트명 = C_접속폼.스크립트이름_콤보.SelectedItem
        플레이어_메인_폼.Text = C_접속폼.스크립트이름_콤보.SelectedItem
        플레이어_메인_폼.메인_타이틀.Text = C_접속폼.스크립트이름_콤보.SelectedItem
        플레이어_메인_폼.플레이어_트레이.Text = C_접속폼.스크립트이름_콤보.SelectedItem


        Try
            ' A missing or unreadable .ICO falls back to C_제어폼's icon for both the tray and the
            ' main form.
            If File.Exists(My.Application.Info.DirectoryPath & "\SCRIPT\" & C_접속폼.스크립트이름_콤보.SelectedItem & ".ICO") = True Then
                Dim LoadPath As String = My.Application.Info.DirectoryPath & "\SCRIPT\" & C_접속폼.스크립트이름_콤보.SelectedItem & ".ICO"
                Dim 스크립트아이콘 As Icon = New Icon(LoadPath)
                플레이어_메인_폼.플레이어_트레이.Icon = 스크립트아이콘
                플레이어_메인_폼.Icon = 스크립트아이콘
                플레이어_메인_폼.Activate()
            Else
                플레이어_메인_폼.플레이어_트레이.Icon = C_제어폼.Icon
                플레이어_메인_폼.Icon = C_제어폼.Icon
                플레이어_메인_폼.Activate()
            End If

        Catch ex As Exception
            플레이어_메인_폼.플레이어_트레이.Icon = C_제어폼.Icon
            플레이어_메인_폼.Icon = C_제어폼.Icon
            플레이어_메인_폼.Activate()
        End Try


    End Sub

#End Region
    Private Sub 기본폰연결_라벨_Click(sender As Object, e As EventArgs) Handles 기본폰연결_라벨.Click

    End Sub

    Private Sub 메세지_패널_Paint(sender As Object, e As PaintEventArgs) Handles 메세지_패널.Paint

    End Sub

    Private Sub 기본폰리셋_라벨_Click(sender As Object, e As EventArgs) Handles 기본폰리셋_라벨.Click

    End Sub

    Private Sub USB연결_라벨_Click(sender As Object, e As EventArgs) Handles USB연결_라벨.Click

    End Sub

    Private Sub USB연결_버튼_Paint(sender As Object, e As PaintEventArgs)

    End Sub

    Private Sub WIFI연결_버튼_Paint(sender As Object, e As PaintEventArgs)

    End Sub

    Private Sub 상황_라벨_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub WIFI연결_라벨_Click(sender As Object, e As EventArgs) Handles WIFI연결_라벨.Click

    End Sub


    Private Sub 디바이스_리스트_뷰_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles 디바이스_리스트_뷰.CellContentClick

    End Sub

    Private Sub 메세지_오케이_버튼_Click(sender As Object, e As EventArgs) Handles 메세지_오케이_버튼.Click

    End Sub


    ''' <summary>
    ''' Rescans the scripts and keeps the earlier choice if it is still listed. Otherwise the first
    ''' entry is selected; on an empty list that assignment throws and is ignored.
    ''' </summary>
    Private Sub 스크립트재검색_라벨_Click(sender As Object, e As EventArgs) Handles 스크립트재검색_라벨.Click

        Dim 선택스크립트명 As String = ""
        If 스크립트이름_콤보.SelectedIndex >= 0 Then 선택스크립트명 = 스크립트이름_콤보.SelectedItem
        스크립파일리스트_검색_루틴()
        Try
            If 선택스크립트명 <> "" Then 스크립트이름_콤보.SelectedItem = 선택스크립트명
        Catch ex As Exception

        End Try
        Try
            If 스크립트이름_콤보.SelectedIndex < 0 Then 스크립트이름_콤보.SelectedIndex = 0
        Catch ex As Exception

        End Try


    End Sub
End Class
