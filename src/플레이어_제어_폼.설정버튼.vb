' Partial form code that drives the settings and auto-start buttons, the settings-file combo, four
' indicator lights and the progress bar with its elapsed-time label. The custom buttons keep a
' hover or pressed state in their Tag: mouse handlers set Tag and call Refresh, and the Paint
' handlers draw from that value. 셋_스킬바_루틴 lights LEDs by setting flags in LED상황, then a
' BackgroundWorker waits 300 ms and its completion clears them. 상황판_타이머 advances C_타임값, and
' 셋_상황그래프_루틴 turns it into a bar width. Selecting a combo entry sets C_선택셋팅파일명 and opens
' coordinates through C_컨트롤폼.
Partial Public Class 플레이어_제어_폼
    Inherits System.Windows.Forms.Form

#Region "설정버튼 ▶▶▶"


    ''' <summary>
    ''' Shared painter for six round buttons; sender is Object, so Tag, Width and image resolve late
    ''' at run time. Tag 1 draws a gray ring and sets Tag back to 0, so the ring appears only on the
    ''' repaint that follows MouseEnter's Refresh. Tag 2 draws a whitish wash and redraws the image
    ''' centred: a 24-wide button with a 16-wide image gives x = (24-16)\2 = 4.
    ''' </summary>
    Private Sub 셋팅_저장_버튼_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles _
셋팅_저장_버튼.Paint, 셋팅_확인_버튼.Paint, 셋팅_취소_버튼.Paint, 셋팅_추가_버튼.Paint, 셋팅_삭제_버튼.Paint, 오토일시정지_버튼.Paint
        If sender.Tag = 1 Then
            sender.Tag = 0
            Using grayPen As New Pen(Brushes.Gray, 1)
                e.Graphics.DrawEllipse(grayPen, 0, 0, sender.Width - 1, sender.Height - 1)
            End Using
        ElseIf sender.Tag = 2 Then
            Using semiTransBrush As New SolidBrush(Color.FromArgb(180, 255, 255, 255))
                e.Graphics.FillEllipse(semiTransBrush, 0, 0, sender.Width - 1, sender.Height - 1)
            End Using
            e.Graphics.DrawImage(sender.image, (sender.width - sender.image.width) \ 2, (sender.height - sender.image.height) \ 2, sender.image.width, sender.image.height)
        End If
    End Sub

    Private Sub 셋팅_저장_버튼_MouseEnter(sender As Object, e As System.EventArgs) Handles _
셋팅_저장_버튼.MouseEnter, 셋팅_확인_버튼.MouseEnter, 셋팅_취소_버튼.MouseEnter, 셋팅_추가_버튼.MouseEnter, 셋팅_삭제_버튼.MouseEnter, 오토일시정지_버튼.MouseEnter
        ' Tag 1 asks the next paint for the hover ring; Refresh forces that paint now.
        sender.Tag = 1
        sender.Refresh()
    End Sub

    Private Sub 셋팅_저장_버튼_MouseLeave(sender As Object, e As System.EventArgs) Handles _
셋팅_저장_버튼.MouseLeave, 셋팅_확인_버튼.MouseLeave, 셋팅_취소_버튼.MouseLeave, 셋팅_추가_버튼.MouseLeave, 셋팅_삭제_버튼.MouseLeave, 오토일시정지_버튼.MouseLeave
        sender.Tag = 0
        sender.Refresh()
    End Sub


    Private Sub 셋팅_저장_버튼_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles _
셋팅_저장_버튼.MouseDown, 셋팅_확인_버튼.MouseDown, 셋팅_취소_버튼.MouseDown, 셋팅_추가_버튼.MouseDown, 셋팅_삭제_버튼.MouseDown, 오토일시정지_버튼.MouseDown

        ' Tag 2 is the pressed look; MouseUp sets 0 so the next paint adds nothing.
        sender.Tag = 2
        sender.Refresh()

    End Sub

    Private Sub 셋팅_저장_버튼_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _
셋팅_저장_버튼.MouseUp, 셋팅_확인_버튼.MouseUp, 셋팅_취소_버튼.MouseUp, 셋팅_추가_버튼.MouseUp, 셋팅_삭제_버튼.MouseUp, 오토일시정지_버튼.MouseUp
        sender.Tag = 0
        sender.Refresh()
    End Sub

    ''' <summary>
    ''' Square version of the shared painter with a fixed 16x16 image at (3,4). After painting the
    ''' pressed state it sets Tag to 1, so the following repaint shows the hover outline and then
    ''' drops back to 0.
    ''' </summary>
    Private Sub 오토시작_버튼_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) _
        Handles 오토시작_버튼.Paint
        If sender.Tag = 1 Then
            sender.Tag = 0
            Using grayPen As New Pen(Brushes.Gray, 1)
                e.Graphics.DrawRectangle(grayPen, 0, 0, sender.Width - 1, sender.Height - 1)
            End Using
        ElseIf sender.Tag = 2 Then
            Using semiTransBrush As New SolidBrush(Color.FromArgb(180, 255, 255, 255))
                e.Graphics.FillRectangle(semiTransBrush, 0, 0, sender.Width - 1, sender.Height - 1)
            End Using
            e.Graphics.DrawImage(sender.image, 3, 4, 16, 16)
            sender.Tag = 1
        End If
    End Sub

    Private Sub 오토시작_버튼_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles 오토시작_버튼.MouseEnter
        sender.Tag = 1
        sender.Refresh()
    End Sub

    Private Sub 오토시작_버튼_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles 오토시작_버튼.MouseLeave
        sender.Tag = 0
        sender.Refresh()
    End Sub


    Private Sub 오토시작_버튼_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles 오토시작_버튼.MouseDown
        sender.Tag = 2
        sender.Refresh()
    End Sub


    Private Sub 오토시작_버튼_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles 오토시작_버튼.MouseUp
        sender.Tag = 0
        sender.Refresh()
    End Sub

    ''' <summary>
    ''' Saves the coordinates first, then opens them again through the same control form.
    ''' </summary>
    Private Sub 셋팅_저장_버튼_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles 셋팅_저장_버튼.MouseClick
        C_컨트롤폼.좌표저장_루틴()
        C_컨트롤폼.좌표오픈_루틴()
    End Sub

    ''' <summary>
    ''' Clears the name box and shows the add panel; 셋팅_확인_버튼 or Enter in the box creates the entry.
    ''' </summary>
    Private Sub 셋팅_추가_버튼_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles 셋팅_추가_버튼.MouseClick
        셋팅_추가_이름_라벨.Text = ""
        설정추가_패널.Visible = True
        셋팅_추가_이름_라벨.Focus()
    End Sub

    Private Sub 셋팅_삭제_버튼_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles 셋팅_삭제_버튼.MouseClick
        ' The multi-setting entry has no file of its own, so it cannot be deleted.
        If 셋팅_선택_콤보.SelectedItem <> "다중설정사용" Then
            If MsgBox("설정파일을 삭제하시겠습니까?", vbYesNo) = vbYes Then
                Try
                    ' The file name is the setting name, a dot, then C_창이름 followed by S, inside
                    ' the SET folder.
                    If IO.File.Exists(C_실행경로 & "\SET\" & C_선택셋팅파일명 & "." & C_창이름 & "S") Then
                        IO.File.Delete(C_실행경로 & "\SET\" & C_선택셋팅파일명 & "." & C_창이름 & "S")
                    End If
                    셋팅파일리스트_검색_루틴()
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try
                ' If the deleted file was the selection, the combo has none left; fall back to
                ' 기본설정, load it, rescan, and select it by name if the rescan did not.
                If 셋팅_선택_콤보.SelectedIndex = -1 Then
                    C_선택셋팅파일명 = "기본설정"
                    C_컨트롤폼.좌표오픈_루틴()
                    셋팅파일리스트_검색_루틴()
                    If 셋팅_선택_콤보.SelectedIndex = -1 Then
                        셋팅_선택_콤보.SelectedItem = "기본설정"
                    End If
                End If
                셋팅다중리스트_검색_루틴()

            End If
        End If
    End Sub

    ''' <summary>
    ''' Adds a new setting name to the combo only; no file is written here. The typed name is passed
    ''' to GetFiles as a search pattern, so * or ? in it also match other files.
    ''' </summary>
    Private Sub 셋팅_확인_버튼_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles 셋팅_확인_버튼.MouseClick
        If 셋팅_추가_이름_라벨.Text <> "" Then
            If System.IO.Directory.Exists(My.Application.Info.DirectoryPath & "\SET") = False Then
                System.IO.Directory.CreateDirectory(My.Application.Info.DirectoryPath & "\SET")
            End If
            If System.IO.Directory.GetFiles(My.Application.Info.DirectoryPath & "\SET\", 셋팅_추가_이름_라벨.Text & "." & C_창이름 & "S").Length > 0 Then
                MsgBox("동일이름이 있습니다. 다시 입력하세요")
                Exit Sub
            End If
            ' Selecting the new item raises SelectedIndexChanged, which stores the index and opens
            ' coordinates for it.
            C_선택셋팅파일명 = 셋팅_추가_이름_라벨.Text
            셋팅_선택_콤보.Items.Add(C_선택셋팅파일명)
            셋팅_선택_콤보.SelectedItem = C_선택셋팅파일명
            설정추가_패널.Visible = False
            셋팅다중리스트_검색_루틴()
        End If
    End Sub

    Private Sub 셋팅_추가_이름_라벨_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles 셋팅_추가_이름_라벨.KeyUp
        ' Keys.Enter and Keys.Return are the same key code, so either test matches Enter. Enter
        ' performs the same steps as 셋팅_확인_버튼.
        If (e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Return) Then
            If 셋팅_추가_이름_라벨.Text <> "" Then
                If System.IO.Directory.Exists(My.Application.Info.DirectoryPath & "\SET") = False Then
                    System.IO.Directory.CreateDirectory(My.Application.Info.DirectoryPath & "\SET")
                End If
                If System.IO.Directory.GetFiles(My.Application.Info.DirectoryPath & "\SET\", 셋팅_추가_이름_라벨.Text & "." & C_창이름 & "S").Length > 0 Then
                    MsgBox("동일이름이 있습니다. 다시 입력하세요")
                    Exit Sub
                End If
                C_선택셋팅파일명 = 셋팅_추가_이름_라벨.Text
                셋팅_선택_콤보.Items.Add(C_선택셋팅파일명)
                셋팅_선택_콤보.SelectedItem = C_선택셋팅파일명
                설정추가_패널.Visible = False
            Else
                ' Enter on an empty name leaves without refreshing the multi-setting list.
                Exit Sub
            End If
        End If
        ' Escape restores the previous selection and hides the panel. Any other key falls through
        ' to the list refresh below.
        If e.KeyCode = Keys.Escape Then
            셋팅_선택_콤보.SelectedItem = C_선택셋팅파일명
            설정추가_패널.Visible = False
        End If
        셋팅다중리스트_검색_루틴()
    End Sub

    Private Sub 셋팅_취소_버튼_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles 셋팅_취소_버튼.MouseClick
        설정추가_패널.Visible = False
    End Sub
    Private Sub 셋팅_선택_콤보_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles 셋팅_선택_콤보.SelectedIndexChanged
        If 셋팅_선택_콤보.SelectedIndex >= 0 Then
            Try
                ' Str adds a leading space to non-negative numbers, so index 3 is stored as " 3".
                C_선택셋팅파일명 = 셋팅_선택_콤보.SelectedItem
                레지아이피_저장(2, Str(셋팅_선택_콤보.SelectedIndex))
            Catch ex As Exception

            End Try
            ' Only the multi-setting entry shows its button; any other entry resets C_다중파일번호 to 0.
            If 셋팅_선택_콤보.SelectedItem = "다중설정사용" Then
                셋팅_다중설정_버튼.Visible = True
            Else
                셋팅_다중설정_버튼.Visible = False
                C_다중파일번호 = 0
            End If
            If Trim(C_선택셋팅파일명) = "다중설정사용" And C_다중파일리스트.Count = 0 Then
                오토시작_버튼.Enabled = False
                ' Exit Sub here skips the save-button update at the end, so it keeps its earlier
                ' state.
                Exit Sub
            Else
                오토시작_버튼.Enabled = True
                C_컨트롤폼.좌표오픈_루틴()
                플레이어_메인_폼.메인_타이틀.Text = C_창타이틀 & 버전
                Try
                    ' Auto start from the fourth command-line argument "start" happens only while
                    ' 자동시작_단계 is 3. 자동시작_단계 is reset to -1 after any selection, so it fires at most once.
                    If 자동시작_단계 = 3 And My.Application.CommandLineArgs.Count > 3 Then
                        Dim 시작인자 As String = My.Application.CommandLineArgs.Item(3).ToLower
                        자동시작_단계 = -1
                        If 시작인자 = "start" Then
                            자동_시작_루틴()
                        End If
                    End If
                Catch ex As Exception

                End Try
                자동시작_단계 = -1
            End If

        End If

        ' No selection disables saving, because there is no setting name to save under.
        If 셋팅_선택_콤보.SelectedIndex < 0 Then
            셋팅_저장_버튼.Enabled = False
        Else
            셋팅_저장_버튼.Enabled = True
        End If

    End Sub


    ''' <summary>
    ''' LED상황 is used as four on/off flags: X red, Y green, Width yellow, Height blue. Exactly one
    ''' of red, green or yellow lights up according to C_LED타입, and blue lights up as well while
    ''' C_보조실행 is set.
    ''' </summary>
    Sub 셋_스킬바_루틴()

        Try
            If C_LED타입 = "스샷" Or C_LED타입 = "멀티스샷" Or C_LED타입 = "문자인식" Or C_LED타입 = "스크린캡처" Then
                LED상황.X = 1
                LED_적.Refresh()
            ElseIf C_LED타입 = "클릭" Or C_LED타입 = "드래그" Or C_LED타입 = "더블클릭" Or C_LED타입 = "키입력" Or C_LED타입 = "줌" Then
                LED상황.Y = 1
                LED_녹.Refresh()
            Else
                LED상황.Width = 1
                LED_노.Refresh()
            End If
            If C_보조실행 = True Then
                LED상황.Height = 1
                LED_청.Refresh()
            End If
        Catch ex As Exception

        End Try
        Try
            ' DoWork never checks for cancellation, so a run still in progress stays busy.
            ' RunWorkerAsync then throws into the empty Catch, and that earlier run's completion
            ' turns the lights off.
            If LED_백그라운드.IsBusy Then LED_백그라운드.CancelAsync()
            LED_백그라운드.RunWorkerAsync()
        Catch ex As Exception

        End Try
        Application.DoEvents()
    End Sub

    Private Sub LED_적_Paint(sender As System.Object, e As System.Windows.Forms.PaintEventArgs) Handles LED_적.Paint
        Try
            If LED상황.X = 1 Then
                e.Graphics.FillEllipse(Brushes.Red, 1, 1, 10, 10)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub LED_녹_Paint(sender As System.Object, e As System.Windows.Forms.PaintEventArgs) Handles LED_녹.Paint
        Try
            If LED상황.Y = 1 Then
                e.Graphics.FillEllipse(Brushes.Green, 1, 1, 10, 10)
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub LED_노_Paint(sender As System.Object, e As System.Windows.Forms.PaintEventArgs) Handles LED_노.Paint
        Try
            If LED상황.Width = 1 Then
                e.Graphics.FillEllipse(Brushes.Yellow, 1, 1, 10, 10)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub LED_청_Paint(sender As System.Object, e As System.Windows.Forms.PaintEventArgs) Handles LED_청.Paint
        Try
            If LED상황.Height = 1 Then
                e.Graphics.FillEllipse(Brushes.Blue, 1, 1, 10, 10)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Runs on the worker thread; it only sets how long the lights stay on.
    ''' </summary>
    Private Sub LED_백그라운드_DoWork(sender As System.Object, e As System.ComponentModel.DoWorkEventArgs) Handles LED_백그라운드.DoWork
        Delay2_밀리초(300)
    End Sub

    ''' <summary>
    ''' Runs back on the UI thread after the 300 ms wait. Blue stays on while C_보조실행 remains True.
    ''' </summary>
    Private Sub LED_백그라운드_RunWorkerCompleted(sender As System.Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles LED_백그라운드.RunWorkerCompleted
        Try
            LED상황.X = 0 : LED상황.Y = 0 : LED상황.Width = 0
            LED_적.Refresh()
            LED_녹.Refresh()
            LED_노.Refresh()
            If C_보조실행 = False Then
                LED상황.Height = 0
                LED_청.Refresh()
            End If
        Catch ex As Exception

        End Try
        Application.DoEvents()
    End Sub

    Private Sub 상황판_타이머_Tick(sender As System.Object, e As System.EventArgs) Handles 상황판_타이머.Tick
        ' While paused, neither the time value nor the label advances.
        If C_플레이어_실행폼.C_일시정지 = 1 Then Exit Sub

        Try
            ' Each tick adds a quarter unit; the bar grows by that share of C_타임맥스.
            C_타임값 += 0.25
            셋_상황그래프_루틴()
        Catch ex As Exception

        End Try


    End Sub

    Sub 셋_상황그래프_루틴()
        Try
            ' Fraction of C_타임맥스 scaled to panel width: C_타임값 10, C_타임맥스 40 and width 200 give a
            ' bar of 50.
            C_타임바 = (C_타임값 / C_타임맥스) * 자동루틴_상황_그래프_패널.Width
            자동루틴_상황_그래프_패널.Refresh()
            Dim 지남시간 = DateAndTime.Now - C_타임스타트
            ' Right("0" & n, 2) pads to two digits: 5 becomes 05 and 12 stays 12. A day count such
            ' as 1D is prefixed once a full day has passed.
            If 지남시간.Days = 0 Then
                타이머_라벨.Text = Strings.Right("0" & 지남시간.Hours, 2) & ":" & Strings.Right("0" & 지남시간.Minutes, 2) & ":" & Strings.Right("0" & 지남시간.Seconds, 2)
            Else
                타이머_라벨.Text = 지남시간.Days & "D " & Strings.Right("0" & 지남시간.Hours, 2) & ":" & Strings.Right("0" & 지남시간.Minutes, 2) & ":" & Strings.Right("0" & 지남시간.Seconds, 2)
            End If
            Application.DoEvents()
        Catch ex As Exception

        End Try
    End Sub

#End Region

End Class
