' The main player window: a borderless form that hosts the connection form in one panel and the
' control form in another, with the preview and control forms nested inside the control form. It
' moves and resizes itself from mouse drags and switches between a full size and a fixed compact
' size. While the connection panel shows, it paints a scrolling notice. On load it builds the two
' stored sizes, applies the full one, embeds the child forms and makes sure three copies of
' Adb.exe exist. 메인타이머 advances the scroll offset 틱 and hides the start image; closing asks for
' confirmation and disposes the child forms.
Imports System.Runtime.InteropServices
Imports System.ComponentModel
Imports System.Runtime.CompilerServices

Public Class 플레이어_메인_폼
    Dim 비트맵 As Bitmap
    Dim 시간 As Date '화면 저장시간 변수 추가 2011.06
    Dim 눌림 As Integer '크기조절
    ''' <summary>
    ''' Filled at MouseDown: X and Y hold the press point in client coordinates, and Width and
    ''' Height hold the distance from that point to the form's right and bottom edges. A drag adds
    ''' these to the mouse position to get the new size.
    ''' </summary>
    Dim 폼이동좌표 As Rectangle '크기조절
    ''' <summary>
    ''' Horizontal position of the painted notice text. The timer lowers it by 2 per tick and wraps
    ''' it back to 50 once it drops below -500.
    ''' </summary>
    Dim 틱 As Integer = 50
    Dim 메인틱 As Integer = 0
    Public 제작자 As String = "sysanex"
    Public 스크립트명 As String = ""
    Dim 창좌 As Integer = 10
    Dim 창상 As Integer = 22 + 20 + 3 + 1
    Public 메인_창폭 As Integer = 450
    Dim 창높이 As Integer = 295
    ''' <summary>
    ''' Only entries 0 (full size) and 1 (compact size) are filled by Load; 레이븐창_확대축소 reads them as
    ''' size limits.
    ''' </summary>
    Public 메인폼위치(4) As Rectangle
    Public ADB명령문 As String
#Region "메인 폼"

    Private Declare Sub Sleep Lib "kernel32" (ByVal dwMilliseconds As Integer)

    Private Sub 플레이어_메인_폼_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The running flag is cleared only on Yes, so a run goes on when the user answers No.
        If MsgBox(C_창타이틀 + "를 종료하시겠습니까", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            C_플레이어_실행폼.C_작동중 = 0
            C_제어폼.Dispose()
            C_스크립_로그_폼.Dispose()
            C_플레이어_이미지폼.Dispose()
            C_플레이어_실행폼.Dispose()
            C_컨트롤폼.Dispose()
            C_접속폼.Dispose()
            C_플레이어_브라우저폼.Dispose()
            C_미리보기폼.Dispose()
            Me.Dispose()
        End If
        ' Cancel is set on both answers. On Yes the window is torn down by the Dispose calls above
        ' rather than by a normal close; on No it simply stays open.
        e.Cancel = True
    End Sub

    Private Sub 브라우저1_DocumentCompleted(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs)
    End Sub

    Private Sub 카카오토확인()
        ' Only pumps pending window messages.
        My.Application.DoEvents()
    End Sub
    ''' <summary>
    ''' The order matters: 메인폼위치 must be filled before 레이븐창_확대축소(0), which reads entry 0. The child
    ''' forms are embedded only after the form has its size.
    ''' </summary>
    Private Sub 플레이어_메인_폼_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Adds the ADB subfolder to the application domain's private probing path, so assemblies
        ' placed there can be resolved.
        System.AppDomain.CurrentDomain.AppendPrivatePath("ADB")

        메인폼위치(0).X = 0
        메인폼위치(0).Y = 0
        메인폼위치(0).Width = 메인_창폭 + C_창두께 * 2
        메인폼위치(0).Height = 창높이 + (C_창캡션 + C_창두께 * 2)

        메인폼위치(1).X = 0
        메인폼위치(1).Y = 0
        메인폼위치(1).Width = 메인_창폭 + C_창두께 * 2
        메인폼위치(1).Height = 46 + (C_창캡션 + C_창두께 * 2)

        레이븐창_확대축소(0)
        ' Mono does not lay out a hidden control when its form is resized, and later anchors it by
        ' its stale size; the hidden panel gets the designer's 9 and 8 pixel right and bottom margins,
        ' and the control form its size.
        제어폼_패널.Size = New Size(ClientSize.Width - 18, ClientSize.Height - 39)
        서브창_리사이즈()

        ' A Form must stop being top-level before it can be added to another control's Controls
        ' collection; WinForms rejects a top-level control there.
        C_접속폼.TopLevel = False
        접속폼_패널.Controls.Add(C_접속폼)

        C_제어폼.TopLevel = False
        제어폼_패널.Controls.Add(C_제어폼)

        C_미리보기폼.TopLevel = False
        ' The preview and control forms go into C_제어폼's own panel, so they sit two levels below
        ' this form.
        C_제어폼.컨트롤폼_패널.Controls.Add(C_미리보기폼)

        C_컨트롤폼.TopLevel = False
        C_제어폼.컨트롤폼_패널.Controls.Add(C_컨트롤폼)

        ' The preview form is embedded but not shown here.
        C_접속폼.Show()
        C_제어폼.Show()
        C_컨트롤폼.Show()
        접속폼_패널.Visible = True
        Me.Text = C_창타이틀 + 버전
        메인_타이틀.Text = Me.Text

        My.Application.DoEvents()

        카카오토확인()
        Try
            ' Any command-line argument hides the start image at once, skipping the timer
            ' countdown.
            If My.Application.CommandLineArgs.Count > 0 Then
                기본이미지.Visible = False
            End If
        Catch ex As Exception


        End Try
        Try
            ' Each missing copy of Adb.exe is created and existing ones are left untouched. If
            ' Adb.exe itself is missing, the copy fails and the error is swallowed.
            If Not (System.IO.File.Exists(My.Application.Info.DirectoryPath & "\ADB\Adb2.exe")) Then
                System.IO.File.Copy(My.Application.Info.DirectoryPath & "\ADB\Adb.exe", My.Application.Info.DirectoryPath & "\ADB\Adb2.exe")
            End If
            If Not (System.IO.File.Exists(My.Application.Info.DirectoryPath & "\ADB\Adb3.exe")) Then
                System.IO.File.Copy(My.Application.Info.DirectoryPath & "\ADB\Adb.exe", My.Application.Info.DirectoryPath & "\ADB\Adb3.exe")
            End If
            If Not (System.IO.File.Exists(My.Application.Info.DirectoryPath & "\ADB\Adb4.exe")) Then
                System.IO.File.Copy(My.Application.Info.DirectoryPath & "\ADB\Adb.exe", My.Application.Info.DirectoryPath & "\ADB\Adb4.exe")
            End If

        Catch ex As Exception

        End Try


    End Sub
#End Region
#Region "메인 폼 크기조절"
    ''' <summary>
    ''' 눌림 is 0 when idle, 1 when moving, 2 for the bottom-right corner, 3 for the right edge and 4
    ''' for the bottom edge. The zones are 8 pixels wide, inside the client area (Mono counts a
    ''' border into this borderless form's Width and Height). The corner is tested first so it
    ''' wins over the edges. The right edge counts only below Y 28, which keeps the title bar clear.
    ''' </summary>
    Private Sub 플레이어_메인_폼_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove  '<<폼_이동 마우스 위치 커서

        ' The cursor shape only follows the zones while no drag is active. Example: with a client
        ' width of 470, e.X 465 gives 5, which is under 8, so the pointer is inside the right-edge
        ' zone.
        If 눌림 = 0 Then
            If (ClientSize.Width - e.X) < 8 And (ClientSize.Height - e.Y) < 8 Then
                Me.Cursor = Cursors.SizeNWSE
            ElseIf (ClientSize.Width - e.X) < 8 And e.Y > 28 Then
                Me.Cursor = Cursors.SizeWE
            ElseIf (ClientSize.Height - e.Y) < 8 Then
                Me.Cursor = Cursors.SizeNS
            Else
                Me.Cursor = Cursors.Arrow
            End If
        End If
        If 눌림 = 1 Then
            ' Moving the form by the pointer's offset from the press point puts that point back
            ' under the cursor. Example: pressed at (100,10), pointer now at (105,12), so the form
            ' shifts by (+5,+2).
            Me.Location = New Point(Me.Location.X + (e.X - 폼이동좌표.X), Me.Location.Y + (e.Y - 폼이동좌표.Y))
        ElseIf 눌림 = 2 Then
            ' New width is e.X plus the stored distance to the edge. Example: Width 470, pressed
            ' at X 465, stored 5; the pointer at X 500 gives width 505. MinimumSize and
            ' MaximumSize still clamp the result, and Refresh runs only when the size really
            ' changes.
            If Not (Me.Size = New Size(e.X + 폼이동좌표.Width, e.Y + 폼이동좌표.Height)) Then
                Me.Size = New Point(e.X + 폼이동좌표.Width, e.Y + 폼이동좌표.Height)
                Me.Refresh()
            End If
        ElseIf 눌림 = 3 Then
            If Not (Me.Size = New Size(e.X + 폼이동좌표.Width, Me.Size.Height)) Then
                Me.Size = New Point(e.X + 폼이동좌표.Width, Me.Size.Height)
                Me.Refresh()
            End If
        ElseIf 눌림 = 4 Then
            If Not (Me.Size = New Size(Me.Size.Width, e.Y + 폼이동좌표.Height)) Then
                Me.Size = New Point(Me.Size.Width, e.Y + 폼이동좌표.Height)
                Me.Refresh()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Ends any drag; the next MouseMove picks the cursor from the zones again.
    ''' </summary>
    Private Sub 플레이어_메인_폼_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp  '<<폼_이동 커서
        눌림 = 0
        Me.Cursor = Cursors.Arrow
        폼이동좌표 = New Rectangle(0, 0, 0, 0)
        Me.Refresh()
    End Sub

    Private Sub 플레이어_메인_폼_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown '<<폼_이동 마우스 클릭 눌림 1
        ' Mono hands the form a disabled child's MouseDown in that child's coordinates: the cursor
        ' gives the point in the form.
        e = New MouseEventArgs(e.Button, e.Clicks, PointToClient(MousePosition).X, PointToClient(MousePosition).Y, e.Delta)
        ' Uses the same zone tests, in the same order, as MouseMove, so the mode chosen here
        ' matches the cursor shown before the press.
        If (ClientSize.Width - e.X) < 8 And (ClientSize.Height - e.Y) < 8 Then
            눌림 = 2
            Me.Cursor = Cursors.SizeNWSE
        ElseIf (ClientSize.Width - e.X) < 8 And e.Y > 28 Then
            눌림 = 3
            Me.Cursor = Cursors.SizeWE
        ElseIf (ClientSize.Height - e.Y) < 8 Then
            눌림 = 4
            Me.Cursor = Cursors.SizeNS
        Else
            눌림 = 1
            Me.Cursor = Cursors.Arrow
        End If
        폼이동좌표 = New Rectangle(e.X, e.Y, Me.Width - e.X, Me.Height - e.Y)
    End Sub
#End Region
#Region "메인 폼 수동 확대 축소 버튼" ' 호출값 , 0 = Else , 1 = Setting_Gui 2 = 스크립트 파싱 완료시 , 3 크기조절 바 버튼
    ''' <summary>
    ''' 값 0 applies the full size with a 1600x800 maximum. 값 1 fixes the compact size by setting the
    ''' minimum equal to the maximum. 값 2 only hides the image form. 값 3 keeps the height and sets
    ''' the width to 폭, but no smaller than the full minimum. Other values just hide the image form
    ''' and realign 기본이미지 over 제어폼_패널.
    ''' </summary>
    Public Sub 레이븐창_확대축소(ByVal 값 As Integer, Optional ByVal 폭 As Integer = 0)
        ' 값 : 설정 = 0 작게 = 1 스크립 파싱 = 2
        C_플레이어_이미지폼.Hide()
        If 값 = 0 Then '작게후, Size을 1로 하면되지않나 싶었지만,1일경우에도 넓이를 바꾸면 변경되므로 후자를 선택함  가로,세로 재설정 시점
            MinimumSize = New Size(메인폼위치(0).Width, 메인폼위치(0).Height)
            MaximumSize = New Size(1600, 800)
            Me.Width = 메인폼위치(0).Width
            Me.Height = 메인폼위치(0).Height
            작업창_확대축소_버튼.Text = "-"
        ElseIf 값 = 1 Then
            MinimumSize = New Size(메인폼위치(1).Width, 메인폼위치(1).Height)
            MaximumSize = New Size(메인폼위치(1).Width, 메인폼위치(1).Height)
            Me.Width = 메인폼위치(1).Width
            Me.Height = 메인폼위치(1).Height
        ElseIf 값 = 2 Then
            Exit Sub
        ElseIf 값 = 3 Then
            MinimumSize = New Size(메인폼위치(0).Width, 메인폼위치(0).Height)
            MaximumSize = New Size(1600, 800)
            ' Example: 폭 300 is below the minimum width of 메인_창폭 450 plus twice the border, so the
            ' minimum width is used.
            Me.Width = Math.Max(폭, MinimumSize.Width)

        End If


        기본이미지.Left = 제어폼_패널.Left
        기본이미지.Top = 제어폼_패널.Top
        기본이미지.Width = 제어폼_패널.Width
        기본이미지.Height = 제어폼_패널.Height
    End Sub
#End Region
#Region "버튼"

#Region "종료"
    ''' <summary>
    ''' Returns to the connection view. It restarts the timer, swaps the panels, hides the title-bar
    ''' buttons and the child forms, and restores the full size.
    ''' </summary>
    Private Sub 작업창_종료_버튼_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles 작업창_종료_버튼.MouseClick
        메인타이머.Enabled = True
        C_제어폼.설정다중_패널.Visible = False
        제어폼_패널.Visible = False
        접속폼_패널.Visible = True
        작업창_확대축소_버튼.Visible = False
        작업창_최소화_버튼.Visible = False
        C_컨트롤폼.Hide()
        C_플레이어_브라우저폼.Hide()
        C_미리보기폼.Hide()
        C_플레이어_이미지폼.Hide()


        작업창_종료_버튼.Visible = False
        레이븐창_확대축소(0)
    End Sub
#End Region

    ''' <summary>
    ''' Builds a Linux sendevent string for /dev/input/event7. Type 3 codes 47, 57, 53, 54 and 58
    ''' are the multitouch slot, tracking id, X, Y and pressure; 1 330 is the touch button; 0 0 0 is
    ''' a sync. Each plain "=" assignment restarts the string, so only the last block remains: a
    ''' touch down and up at (440,440). Nothing here sends it.
    ''' </summary>
    Private Sub 연습()
        ADB명령문 = ""
        Dim 디바이스, 시작 As String
        디바이스 = "sendevent /dev/input/event7 "
        시작 = "3 47 0 ; "
        ADB명령문 = 디바이스 & 시작
        ADB명령문 += 디바이스 & "3 57 1 ; "
        ADB명령문 += 디바이스 & "1 330 1 ; "
        ADB명령문 += 디바이스 & "3 53 200 ; "
        ADB명령문 += 디바이스 & "3 54 100 ; "
        ADB명령문 += 디바이스 & "3 58 8 ; "
        ADB명령문 += 디바이스 & "0 0 0 ; "
        ADB명령문 += 디바이스 & "3 47 1 ; "
        ADB명령문 += 디바이스 & "3 57 2 ; "
        ADB명령문 += 디바이스 & "3 53 700 ; "
        ADB명령문 += 디바이스 & "3 54 500 ; "
        ADB명령문 += 디바이스 & "3 58 8 ; "
        ADB명령문 += 디바이스 & "0 0 0 ; "
        ADB명령문 += 디바이스 & "3 53 600 ; "
        ADB명령문 += 디바이스 & "3 54 400 ; "
        ADB명령문 += 디바이스 & " 0 0 0 ; "
        ADB명령문 += 디바이스 & "3 53 500 ; "
        ADB명령문 += 디바이스 & "3 54 300 ; "
        ADB명령문 += 디바이스 & "0 0 0 ; "
        ADB명령문 += 디바이스 & "3 57 -1 ; "
        ADB명령문 += 디바이스 & "0 0 0 ; "
        ADB명령문 += 디바이스 & "3 47 0 ; "
        ADB명령문 += 디바이스 & "0 0 0 ; "
        ADB명령문 += 디바이스 & "3 57 -1 ; "
        ADB명령문 += 디바이스 & "1 330 0 ; "
        ADB명령문 += 디바이스 & "0 0 0 ; "

        ADB명령문 = 디바이스 + "1 330 1 ; "
        ADB명령문 += 디바이스 & "3 53 150 ; "
        ADB명령문 += 디바이스 & "3 54 80 ; "
        ADB명령문 += 디바이스 & "0 0 0 ; "
        ADB명령문 += 디바이스 & "1 330 0 ; "
        ADB명령문 += 디바이스 & "3 58 0 ; "
        ADB명령문 += 디바이스 & "0 0 0 ; "

        ADB명령문 = 디바이스 + "1 330 1 ; "
        ADB명령문 += 디바이스 & "3 53 440 ; "
        ADB명령문 += 디바이스 & "3 54 440 ; "
        ADB명령문 += 디바이스 & "0 0 0 ; "
        ADB명령문 += 디바이스 & "1 330 0 ; "
        ADB명령문 += 디바이스 & "0 0 0 ; "

    End Sub

    ''' <summary>
    ''' Hides the form and its floating child forms, leaving only the tray icon to bring it back.
    ''' </summary>
    Private Sub 작업창_최소화_버튼_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 작업창_최소화_버튼.Click
        C_스크립_로그_폼.Visible = False
        C_플레이어_이미지폼.Visible = False
        C_제어폼.설정다중_패널.Visible = False
        플레이어_트레이.Visible = True
        Me.Visible = False
    End Sub

    Private Sub 트레이메뉴_보이기_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 트레이메뉴_보이기.Click
        플레이어_트레이.Visible = False
        Me.Visible = True
    End Sub

    ''' <summary>
    ''' Only a left click restores the window; other buttons are left to the tray icon's own
    ''' handling.
    ''' </summary>
    Private Sub 플레이어_트레이_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles 플레이어_트레이.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Left Then
            플레이어_트레이.Visible = False
            Me.Visible = True
        End If

    End Sub
#End Region

    Private Sub 메인_폼_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        서브창_리사이즈()
    End Sub

    ''' <summary>
    ''' The control form is sized to its panel on every form resize. The title-bar buttons sit 92,
    ''' 67 and 44 pixels left of the client's right edge.
    ''' </summary>
    Private Sub 서브창_리사이즈()

        C_제어폼.Left = 0
        C_제어폼.Top = 0
        C_제어폼.Width = 제어폼_패널.Width
        ' Compact mode keeps the control form's height: Mono unmaps the panels that a squeeze leaves
        ' with no height, and does not map them again when they grow back.
        If 작업창_확대축소_버튼.Text = "-" Then C_제어폼.Height = 제어폼_패널.Height
        ' Mono does not re-anchor hidden controls: the title-bar buttons keep the designer's
        ' distances from the right edge.
        작업창_종료_버튼.Left = ClientSize.Width - 92
        작업창_최소화_버튼.Left = ClientSize.Width - 67
        작업창_확대축소_버튼.Left = ClientSize.Width - 44

    End Sub
    Private Sub 제어폼_패널_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles 제어폼_패널.Paint
    End Sub

    Private Sub 접속폼_패널_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles 접속폼_패널.Paint

    End Sub

    Private Sub 컨트롤폼_패널_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs)

    End Sub

    Private Sub 작업창_종료_버튼_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 작업창_종료_버튼.Click

    End Sub

    Private Sub 작업창_확대축소_버튼_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub 좌표변수박스_창닫기_버튼_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 좌표변수박스_창닫기_버튼.Click
        ' Goes through FormClosing, so the confirmation prompt still applies.
        Me.Close()
    End Sub

    Private Sub 작업창_확대축소_버튼_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles 작업창_확대축소_버튼.MouseClick
        ' The button text is the mode flag: "-" means full size and is also what 서브창_리사이즈 checks.
        ' 레이븐창_확대축소(0) sets it back to "-" on its own.
        If 작업창_확대축소_버튼.Text = "-" Then '작게후, Size을 1로 하면되지않나 싶었지만,1일경우에도 넓이를 바꾸면 변경되므로 후자를 선택함  가로,세로 재설정 시점
            작업창_확대축소_버튼.Text = "+"
            레이븐창_확대축소(1)
        ElseIf 작업창_확대축소_버튼.Text = "+" Then
            작업창_확대축소_버튼.Text = "-"
            레이븐창_확대축소(0)
        End If
    End Sub

    Private Sub 플레이어_폼_배경색_바탕_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 플레이어_폼_배경색_바탕.Click

    End Sub

    Private Sub 플레이어_폼_배경색_바탕_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles 플레이어_폼_배경색_바탕.Paint

        ' Each line is drawn four times in black, offset by one pixel around its position, and
        ' then once in yellow or white at the center, which gives an outline. The two notice lines
        ' start at 틱 so they scroll left. The author line is right-aligned 26 pixels from the
        ' form's right edge.
        If 접속폼_패널.Visible Then
            e.Graphics.DrawString("카카오토는 무료배포 프로그램이며, 제작된 매크로파일도 무료배포에 동의하였습니다.", New Font("돋움", 11), Brushes.Black, 틱, 30)
            e.Graphics.DrawString("카카오토는 무료배포 프로그램이며, 제작된 매크로파일도 무료배포에 동의하였습니다.", New Font("돋움", 11), Brushes.Black, 틱 + 2, 30)
            e.Graphics.DrawString("카카오토는 무료배포 프로그램이며, 제작된 매크로파일도 무료배포에 동의하였습니다.", New Font("돋움", 11), Brushes.Black, 틱, 32)
            e.Graphics.DrawString("카카오토는 무료배포 프로그램이며, 제작된 매크로파일도 무료배포에 동의하였습니다.", New Font("돋움", 11), Brushes.Black, 틱 + 2, 32)
            e.Graphics.DrawString("카카오토는 무료배포 프로그램이며, 제작된 매크로파일도 무료배포에 동의하였습니다.", New Font("돋움", 11), Brushes.Yellow, 틱 + 1, 31)

            e.Graphics.DrawString("무료 " & 스크립트명 & " 매크로. 구입/판매불가", New Font("돋움", 20), Brushes.Black, 틱, Me.Height - 55)
            e.Graphics.DrawString("무료 " & 스크립트명 & " 매크로. 구입/판매불가", New Font("돋움", 20), Brushes.Black, 틱 + 2, Me.Height - 55)
            e.Graphics.DrawString("무료 " & 스크립트명 & " 매크로. 구입/판매불가", New Font("돋움", 20), Brushes.Black, 틱, Me.Height - 53)
            e.Graphics.DrawString("무료 " & 스크립트명 & " 매크로. 구입/판매불가", New Font("돋움", 20), Brushes.Black, 틱 + 2, Me.Height - 53)

            e.Graphics.DrawString("무료 " & 스크립트명 & " 매크로. 구입/판매불가", New Font("돋움", 20), Brushes.Yellow, 틱 + 1, Me.Height - 54)
            Dim 오른쪽정렬 As New System.Drawing.StringFormat
            오른쪽정렬.Alignment = StringAlignment.Far
            e.Graphics.DrawString("By " & 제작자, New Font("돋움", 10), Brushes.Black, Me.Width - 25, Me.Height - 25, 오른쪽정렬)
            e.Graphics.DrawString("By " & 제작자, New Font("돋움", 10), Brushes.Black, Me.Width - 27, Me.Height - 25, 오른쪽정렬)
            e.Graphics.DrawString("By " & 제작자, New Font("돋움", 10), Brushes.Black, Me.Width - 25, Me.Height - 27, 오른쪽정렬)
            e.Graphics.DrawString("By " & 제작자, New Font("돋움", 10), Brushes.Black, Me.Width - 27, Me.Height - 27, 오른쪽정렬)

            e.Graphics.DrawString("By " & 제작자, New Font("돋움", 10), Brushes.White, Me.Width - 26, Me.Height - 26, 오른쪽정렬)

        End If
    End Sub

    Private Sub 작업창_확대축소_버튼_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 작업창_확대축소_버튼.Click

    End Sub

    ''' <summary>
    ''' Example of the wrap: starting from 50, 276 ticks bring 틱 to -502, below -500, so it resets
    ''' to 50.
    ''' </summary>
    Private Sub 메인타이머_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 메인타이머.Tick
        If 기본이미지.Visible Then
            메인틱 += 1
            ' The image hides after 51 ticks while visible. 메인틱 is not reset here.
            If 메인틱 > 50 Then
                기본이미지.Visible = False
            End If

        End If
        틱 -= 2
        If 틱 < -500 Then
            틱 = 50
        End If
        플레이어_폼_배경색_바탕.Refresh()
    End Sub

    ''' <summary>
    ''' Skips the first eleven lines and takes the twelfth as the author. If the file is shorter,
    ''' ReadLine gives Nothing, which VB compares equal to "", so the default name is used. Text
    ''' containing ↔ also falls back to the default. The reader is opened outside the Try, so a
    ''' missing file raises to the caller; a read error only closes the file and still returns True.
    ''' </summary>
    Public Function 스크립_정보불러오기_루틴(ByVal 파일명 As String) As Boolean
        틱 = 50
        Dim 파일 As New System.IO.StreamReader(파일명)
        Dim 라인 As String
        Try
            라인 = 파일.ReadLine()
            라인 = 파일.ReadLine()
            라인 = 파일.ReadLine()
            라인 = 파일.ReadLine()
            라인 = 파일.ReadLine()
            라인 = 파일.ReadLine()
            라인 = 파일.ReadLine()
            라인 = 파일.ReadLine()
            라인 = 파일.ReadLine()
            라인 = 파일.ReadLine()
            라인 = 파일.ReadLine()
            제작자 = 파일.ReadLine()
            If 제작자 = "" Then 제작자 = "sysanex"
            If InStr(제작자, "↔", CompareMethod.Text) > 0 Then 제작자 = "sysanex"
        Catch ex As Exception
            파일.Close()
        End Try
        파일.Close()
        제작자 += 버전
        Return True
    End Function

    Private Sub 기본이미지_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 기본이미지.Click
    End Sub

    ''' <summary>
    ''' Stops the timer so the countdown in 메인타이머_Tick cannot hide the image again.
    ''' </summary>
    Private Sub 경고문보기_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 경고문보기.Click
        메인타이머.Enabled = False
        기본이미지.Visible = True
    End Sub

    Private Sub 기본이미지_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles 기본이미지.MouseClick
        ' A click in the lower-left area, left of X 260 and below Y 45, opens the page in the
        ' default handler. A click anywhere else hides the image and restarts the timer.
        If e.X < 260 And e.Y > 45 Then
            Dim _Url As String = "https://homepage.example/player"

            Try

                System.Diagnostics.Process.Start(_Url)
            Catch ex As Win32Exception
                ' Only this error code is reported to the user; any other Win32Exception from
                ' starting the page is swallowed.
                If ex.ErrorCode = -2147467259 Then
                    MessageBox.Show(ex.Message)
                End If
            End Try

        Else
            기본이미지.Visible = False
            메인타이머.Enabled = True

        End If

    End Sub

End Class
