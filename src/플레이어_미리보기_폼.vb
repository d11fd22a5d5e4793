''' <summary>
''' Shows a device screenshot fetched on a BackgroundWorker and lets the user pick a start-icon spot
''' on it in bitmap pixel coordinates. 셋_뉴폼로드 resets the picture and starts job 1; DoWork fetches on
''' the worker thread, and RunWorkerCompleted installs the bitmap and derives 스케일X/스케일Y (bitmap
''' pixels per box pixel). Mouse handlers multiply box coordinates by the scales to fill 마우스클릭좌표,
''' and Paint divides by them to draw it back. The touch-area combo and size value are written back
''' to C_제어폼, and 터치조절 draws them as a panel along an edge of the box.
''' </summary>
Public Class 플레이어_미리보기_폼
    Dim 비트맵 As Bitmap
    ''' <summary>
    ''' Holds picture-box coordinates for the crosshair; only X and Y are used.
    ''' </summary>
    Dim 마우스좌표 As Rectangle '커서 위치
    ''' <summary>
    ''' Held in bitmap pixels as a 20x20 box whose centre is the chosen point, so X and Y are the
    ''' centre minus 10.
    ''' </summary>
    Public 마우스클릭좌표 As Rectangle  '마우스가 드래그로 선택한 곳
    Dim 마우스_엔터 As Integer
    ''' <summary>
    ''' Stays 0 from the start of a fetch until RunWorkerCompleted ends it; FormClosing checks it.
    ''' </summary>
    Dim 사진로딩완료 As Integer = 0
    ''' <summary>
    ''' Both scales stay 1.0 until the first screenshot arrives, so box and bitmap coordinates match
    ''' until then.
    ''' </summary>
    Dim 스케일X As Single = 1.0
    Dim 스케일Y As Single = 1.0

    ''' <summary>
    ''' Set before RunWorkerAsync and read again in RunWorkerCompleted, so it must not change in
    ''' between; the wait loop in the start routine ensures this.
    ''' </summary>
    Dim ADB구분 As Integer
    Dim ADB리턴 As Boolean = False
    Dim 눌림 As Boolean

    Public Sub 셋_뉴폼로드()
        사진로딩완료 = 0
        미리보기_창.Image = Nothing
        ' Lets the cleared box repaint before the fetch begins.
        My.Application.DoEvents()
        미리보기용_백그라운드_스타트_루틴(1)

        좌표메인_패널.Enabled = True
        터치버튼크기_라벨.Value = C_제어폼.C_터치폭
        터치위치_콤보.SelectedIndex = C_제어폼.C_터치위치

        마우스클릭좌표.X = C_제어폼.C_시작아이콘위치.X - 10
        마우스클릭좌표.Y = C_제어폼.C_시작아이콘위치.Y - 10
        마우스클릭좌표.Width = 20
        마우스클릭좌표.Height = 20
        좌표클릭_라벨.Text = "시작아이콘:" & 마우스클릭좌표.X & "|" & 마우스클릭좌표.Y & "-" & 마우스클릭좌표.Width & "|" & 마우스클릭좌표.Height
        미리보기_창.Refresh()
    End Sub

    ''' <summary>
    ''' The rectangle must be in bitmap pixels, because Paint divides it by the scales.
    ''' </summary>
    Public Sub 셋_좌표영역(ByVal 렉트 As Rectangle)
        마우스클릭좌표 = 렉트
        미리보기_창.Refresh()
    End Sub

    Private Sub 플레이어_미리보기_폼_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Closing is refused while 사진로딩완료 is 0, that is until the fetch that 셋_뉴폼로드 starts
        ' has ended, whether it brought a screenshot or not.
        If 사진로딩완료 = 0 Then
            e.Cancel = True
        End If
    End Sub

    Private Sub 플레이어_미리보기_폼_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub

    Sub 미리보기용_백그라운드_스타트_루틴(구분 As Integer)
        ' Polls with Delay2_밀리초(100) until the worker is idle, because RunWorkerAsync throws while
        ' a job is still running.
        Do
            If Not 미리보기용_백그라운드.IsBusy Then Exit Do
            Delay2_밀리초(100)
        Loop
        ADB구분 = 구분
        미리보기용_백그라운드.RunWorkerAsync()
    End Sub
    Private Sub 미리보기용_백그라운드_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles 미리보기용_백그라운드.DoWork
        ' Runs on the worker thread, so it touches no controls and leaves its results in ADB리턴 and
        ' 비트맵. Any value other than 1 does nothing here.
        Select Case ADB구분
            Case 1 '미리보기 사진 뽑아오기
                ADB리턴 = C_ADB.COM_RAW("SET\" & C_선택셋팅파일명 & "." & C_스크립.게임이니셜 & "P", "")
                ' The bitmap is read from the same path only when COM_RAW returns True.
                If ADB리턴 Then 비트맵 = C_ADB.RAW2IMG(0, "SET\" & C_선택셋팅파일명 & "." & C_스크립.게임이니셜 & "P")
            Case 2 '시작아이콘 위치 설정하기
        End Select
    End Sub

    ''' <summary>
    ''' Runs on the UI thread. Scales divide by the box size minus one: a 720-wide bitmap in a
    ''' 361-wide box gives 스케일X 2.0, so mouse x 180 maps to bitmap x 360.
    ''' </summary>
    Private Sub 미리보기용_백그라운드_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles 미리보기용_백그라운드.RunWorkerCompleted
        Select Case ADB구분
            Case 1 '이미지
                ' On a failed fetch the old image and scales are kept; the fetch has still ended.
                If Not ADB리턴 Then
                    사진로딩완료 = 1
                    My.Application.DoEvents()
                    Exit Sub
                End If
                스케일X = 비트맵.Width / (미리보기_창.Width - 1)
                스케일Y = 비트맵.Height / (미리보기_창.Height - 1)

                미리보기_창.Image = 비트맵
                ' 사진로딩완료 is raised only after the image is in the box, so closing stays blocked
                ' until it shows.
                My.Application.DoEvents()
                사진로딩완료 = 1
            Case 2 '시작아이콘 처리
        End Select
    End Sub

    Private Sub 이미지미리보기_버튼_MouseClick(sender As Object, e As MouseEventArgs) Handles 이미지미리보기_버튼.MouseClick
        If C_미리보기폼.Visible = False Then C_미리보기폼.Visible = True
        C_미리보기폼.셋_뉴폼로드()
    End Sub

    Private Sub 이미지회전_버튼_MouseClick(sender As Object, e As MouseEventArgs) Handles 이미지회전_버튼.MouseClick
        ' Tag alternates between "0" and "90", and the second click rotates 270 degrees to restore
        ' the original orientation. Width and height swap, so the scales follow them.
        If 비트맵 Is Nothing Then Exit Sub
        If 이미지회전_버튼.Tag = "0" Then
            비트맵.RotateFlip(RotateFlipType.Rotate90FlipNone)
            이미지회전_버튼.Tag = "90"
        Else
            이미지회전_버튼.Tag = "0"
            비트맵.RotateFlip(RotateFlipType.Rotate270FlipNone)
        End If
        미리보기_창.Image = 비트맵
        스케일X = 비트맵.Width / (미리보기_창.Width - 1)
        스케일Y = 비트맵.Height / (미리보기_창.Height - 1)
        터치조절()
        미리보기_창.Refresh()
    End Sub

    ''' <summary>
    ''' Index 0 (no touch area) zeroes the stored touch width. Job 11 or 21 is then picked by
    ''' whether X is within 3 of Width and Y within 3 of Height; a box at (20,20,20,20) gives 11.
    ''' </summary>
    Private Sub 미리보기_창_MouseClick(sender As Object, e As MouseEventArgs) Handles 미리보기_창.MouseClick
        If 터치위치_콤보.SelectedIndex = 0 Then
            C_제어폼.C_터치폭 = 0
        End If
        ' A negative X starts no job.
        If 마우스클릭좌표.X < 0 Then Exit Sub

        If (Math.Abs(마우스클릭좌표.X - 마우스클릭좌표.Width) < 3) And (Math.Abs(마우스클릭좌표.Y - 마우스클릭좌표.Height) < 3) Then
            미리보기용_백그라운드_스타트_루틴(11)
        Else
            미리보기용_백그라운드_스타트_루틴(21)
        End If

    End Sub

    Private Sub 미리보기_창_MouseEnter(sender As Object, e As EventArgs) Handles 미리보기_창.MouseEnter
        마우스_엔터 = 1
        미리보기_창.Refresh()
    End Sub

    Private Sub 미리보기_창_MouseLeave(sender As Object, e As EventArgs) Handles 미리보기_창.MouseLeave
        마우스_엔터 = 0
        미리보기_창.Refresh()
    End Sub

    Private Sub 미리보기_창_MouseMove(sender As Object, e As MouseEventArgs) Handles 미리보기_창.MouseMove
        마우스좌표.X = e.X
        마우스좌표.Y = e.Y

        ' While the button is held, the box follows the cursor: e.X 100 at scale 2.0 puts the
        ' centre at 200 and X at 190.
        If 눌림 Then
            마우스클릭좌표.X = CInt(Int(e.X * 스케일X) - 10)
            마우스클릭좌표.Y = CInt(Int(e.Y * 스케일Y) - 10)
            마우스클릭좌표.Width = 20
            마우스클릭좌표.Height = 20
            좌표클릭_라벨.Text = "시작아이콘:" & (마우스클릭좌표.X + 10) & "|" & (마우스클릭좌표.Y + 10)
        End If
        좌표표시_라벨.Text = Int(e.X * 스케일X) & " | " & Int(e.Y * 스케일Y)
        Application.DoEvents()
        미리보기_창.Refresh()
    End Sub

    ''' <summary>
    ''' Placing the box on press means a click without a drag still selects a point.
    ''' </summary>
    Private Sub 미리보기_창_MouseDown(sender As Object, e As MouseEventArgs) Handles 미리보기_창.MouseDown
        눌림 = True
        마우스클릭좌표.X = CInt(Int(e.X * 스케일X) - 10)
        마우스클릭좌표.Y = CInt(Int(e.Y * 스케일Y) - 10)
        마우스클릭좌표.Width = 20
        마우스클릭좌표.Height = 20
        좌표표시_라벨.Text = Int(e.X * 스케일X) & " | " & Int(e.Y * 스케일Y)
        좌표클릭_라벨.Text = "시작아이콘:" & (마우스클릭좌표.X + 10) & "|" & (마우스클릭좌표.Y + 10)

        Application.DoEvents()

        미리보기_창.Refresh()
    End Sub

    ''' <summary>
    ''' Release only stops tracking; the last box stays selected.
    ''' </summary>
    Private Sub 미리보기_창_MouseUp(sender As Object, e As MouseEventArgs) Handles 미리보기_창.MouseUp
        눌림 = False
    End Sub

    Private Sub 미리보기_창_Paint(sender As Object, e As PaintEventArgs) Handles 미리보기_창.Paint
        ' The crosshair is drawn in box coordinates, with 2000-pixel lines so they cross the whole
        ' box; drawing errors are ignored.
        If 마우스_엔터 = 1 Then
            Try
                e.Graphics.DrawLine(Pens.Cyan, 0, 마우스좌표.Y, 2000, 마우스좌표.Y)
                e.Graphics.DrawLine(Pens.Cyan, 마우스좌표.X, 0, 마우스좌표.X, 2000)
                e.Graphics.DrawEllipse(Pens.Cyan, 마우스좌표.X - 6, 마우스좌표.Y - 6, 12, 12)
            Catch ex As Exception
            End Try
        End If

        ' A box touching the top or left edge (X or Y of 0) is not drawn. Dividing by the scales
        ' turns bitmap pixels back into box pixels: X 190 at scale 2.0 is drawn at 95.
        If (마우스클릭좌표.X > 0) And (마우스클릭좌표.Y > 0) And (마우스클릭좌표.Width > 0) And (마우스클릭좌표.Height > 0) Then
            e.Graphics.DrawRectangle(Pens.White, 마우스클릭좌표.X / 스케일X, 마우스클릭좌표.Y / 스케일Y, 마우스클릭좌표.Width / 스케일X, 마우스클릭좌표.Height / 스케일Y)
        End If

    End Sub


    ''' <summary>
    ''' Index 1 puts the panel on the bottom edge and 2 on the right edge; the anchors keep it there
    ''' when the box is resized.
    ''' </summary>
    Private Sub 터치위치_콤보_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 터치위치_콤보.SelectedIndexChanged
        If 터치위치_콤보.SelectedIndex = 1 Then
            터치크기_패널.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        ElseIf 터치위치_콤보.SelectedIndex = 2 Then
            터치크기_패널.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Right
        End If

        터치조절()
        C_제어폼.C_터치위치 = 터치위치_콤보.SelectedIndex
    End Sub

    Private Sub 터치버튼크기_라벨_ValueChanged(sender As Object, e As EventArgs) Handles 터치버튼크기_라벨.ValueChanged
        C_제어폼.C_터치폭 = Convert.ToInt32(터치버튼크기_라벨.Value)
        터치조절()
    End Sub

    ''' <summary>
    ''' The touch width is in bitmap pixels and is divided by the scale: width 100 at 스케일Y 2.0 gives
    ''' a 50-pixel strip along the bottom.
    ''' </summary>
    Private Sub 터치조절()
        If 터치위치_콤보.SelectedIndex <= 0 Then
            터치크기_패널.Visible = False
            Exit Sub
        ElseIf 터치위치_콤보.SelectedIndex = 1 Then
            터치크기_패널.Left = 미리보기_창.Left + 0
            터치크기_패널.Top = 미리보기_창.Top + 미리보기_창.Height - (C_제어폼.C_터치폭 / 스케일Y)
            터치크기_패널.Width = 미리보기_창.Width
            터치크기_패널.Height = C_제어폼.C_터치폭 / 스케일Y
            터치크기_패널.Visible = True
        ElseIf 터치위치_콤보.SelectedIndex = 2 Then
            터치크기_패널.Left = 미리보기_창.Left + 미리보기_창.Width - (C_제어폼.C_터치폭 / 스케일X)
            터치크기_패널.Top = 미리보기_창.Top + 0
            터치크기_패널.Width = C_제어폼.C_터치폭 / 스케일X
            터치크기_패널.Height = 미리보기_창.Height
            터치크기_패널.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' The form is hidden rather than closed, so FormClosing's check is not involved.
    ''' </summary>
    Private Sub 미리보기_닫기_버튼_Click(sender As Object, e As EventArgs) Handles 미리보기_닫기_버튼.Click
        Hide()
        C_컨트롤폼.Show()
        C_플레이어_브라우저폼.Hide()
    End Sub

    Private Sub 일대일_이미지보기_버튼_Click(sender As Object, e As EventArgs) Handles 일대일_이미지보기_버튼.Click
        ' 여백 is the main form's size minus the box's size. Adding it to the bitmap size makes the
        ' box show the image 1:1. Before the first screenshot there is nothing to show.
        If 비트맵 Is Nothing Then Exit Sub
        Dim 여백 As Point = New Point(플레이어_메인_폼.Width - 미리보기_창.Width, 플레이어_메인_폼.Height - 미리보기_창.Height)
        플레이어_메인_폼.Size = New Point(비트맵.Width + 여백.X, 비트맵.Height + 여백.Y)
        스케일X = 1.0
        스케일Y = 1.0
    End Sub

    Private Sub 미리보기_창_Click(sender As Object, e As EventArgs) Handles 미리보기_창.Click

    End Sub

    Private Sub 미리보기_창_SizeChanged(sender As Object, e As EventArgs) Handles 미리보기_창.SizeChanged
        ' Before the first screenshot 비트맵 is Nothing; the division then throws, and the catch
        ' leaves the scales and panel as they were.
        Try
            스케일X = 비트맵.Width / (미리보기_창.Width - 1)
            스케일Y = 비트맵.Height / (미리보기_창.Height - 1)
            터치조절()
        Catch ex As Exception

        End Try
        미리보기_창.Refresh()
    End Sub

    Private Sub 좌표표시_라벨_Click(sender As Object, e As EventArgs) Handles 좌표표시_라벨.Click

    End Sub

    ''' <summary>
    ''' Waits for any running job before starting job 2.
    ''' </summary>
    Private Sub 미리보기_설정확인_버튼_Click(sender As Object, e As EventArgs) Handles 미리보기_설정확인_버튼.Click
        미리보기용_백그라운드_스타트_루틴(2)
    End Sub

    Private Sub 이미지회전_버튼_Click(sender As Object, e As EventArgs) Handles 이미지회전_버튼.Click

    End Sub

    ''' <summary>
    ''' On first opening the image form is loaded and shown as owned by this form; every click moves
    ''' it against the right edge of the main form.
    ''' </summary>
    Private Sub 이미지_DB관리창_버튼_Click(sender As Object, e As EventArgs) Handles 이미지_DB관리창_버튼.Click
        If C_플레이어_이미지폼.Visible = False Then
            C_플레이어_이미지폼.셋_뉴폼로드()
            C_플레이어_이미지폼.Show(Me)
        End If
        C_플레이어_이미지폼.Top = 플레이어_메인_폼.Top
        C_플레이어_이미지폼.Left = 플레이어_메인_폼.Left + 플레이어_메인_폼.Width


    End Sub

    Private Sub 이미지미리보기_버튼_Click(sender As Object, e As EventArgs) Handles 이미지미리보기_버튼.Click

    End Sub

    ''' <summary>
    ''' Any error, including an empty box, is shown in a message box rather than raised.
    ''' </summary>
    Private Sub 스샷저장하기_버튼_Click(sender As Object, e As EventArgs) Handles 스샷저장하기_버튼.Click
        Try
            Dim 대화창 As New SaveFileDialog()
            대화창.Filter = "PNG파일|*.png"
            If (대화창.ShowDialog() = DialogResult.OK) Then
                미리보기_창.Image.Save(대화창.FileName, System.Drawing.Imaging.ImageFormat.Png)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
