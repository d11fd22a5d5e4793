''' <summary>
''' The run's log: one line a step (time, step, type, result). 제어폼.로그창_보기_버튼 shows it at the
''' right of the main window; the run worker adds the lines on the UI thread.
''' </summary>
Public Class 스크립_로그_폼
    Inherits Form
    Public 로그_리스트 As New ListView With {.Dock = DockStyle.Fill, .View = View.Details, .FullRowSelect = True}

    Public Sub New()
        Text = "스크립 로그"
        Size = New Size(380, 340)
        StartPosition = FormStartPosition.Manual
        ShowInTaskbar = False
        로그_리스트.Columns.Add("시간", 70)
        로그_리스트.Columns.Add("스텝", 130)
        로그_리스트.Columns.Add("타입", 70)
        로그_리스트.Columns.Add("결과", 90)
        Controls.Add(로그_리스트)
    End Sub

    Public Sub 로그_추가(ByVal 시간 As Date, ByVal 스텝 As String, ByVal 타입 As String, ByVal 결과 As String)
        Dim 줄 As New ListViewItem(Format(시간, "HH:mm:ss"))
        줄.SubItems.Add(스텝)
        줄.SubItems.Add(타입)
        줄.SubItems.Add(결과)
        로그_리스트.Items.Add(줄)
        ' A long run keeps only its last 500 lines.
        If 로그_리스트.Items.Count > 500 Then 로그_리스트.Items.RemoveAt(0)
        If Visible Then 줄.EnsureVisible()
    End Sub

    ''' <summary>A user's close only hides the window, so 로그창 can show it again; a logoff or application exit is let through.</summary>
    Private Sub 로그_폼_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason <> CloseReason.UserClosing Then Exit Sub
        Hide()
        e.Cancel = True
    End Sub
End Class
