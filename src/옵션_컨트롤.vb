''' <summary>
''' One option of a script in the control panel. 타입 0 check box,
''' 1 combo box, 2 text box, 3 value label, 4 caption only, 5 picture. Text is the caption.
''' </summary>
Public Class 옵션_컨트롤
    Inherits UserControl

    Public 타입 As Integer
    Public 탭 As Integer
    ' X,Y,W,H in the control panel.
    Public 위치 As Rectangle
    Public 연동변수 As String = ""
    Public 테두리 As Integer
    Public 활성화 As Boolean
    Public 체크_컨트롤 As New CheckBox
    Public 콤보_컨트롤 As New ComboBox
    Public 텍스트_컨트롤 As New TextBox
    Public 값_컨트롤 As New Label
    Private 제목_라벨 As New Label
    Private 그림_컨트롤 As New PictureBox
    Private 기본값_글 As String = ""

    Public Sub New()
        BackColor = Color.Transparent
        ForeColor = Color.White
        체크_컨트롤.BackColor = Color.Transparent
        콤보_컨트롤.DropDownStyle = ComboBoxStyle.DropDownList
        제목_라벨.TextAlign = ContentAlignment.MiddleLeft
        값_컨트롤.TextAlign = ContentAlignment.MiddleLeft
        그림_컨트롤.SizeMode = PictureBoxSizeMode.Zoom
    End Sub

    ''' <summary>
    ''' The option's value as a setting file keeps it. A value label (타입 3) shows it.
    ''' </summary>
    Public Property 기본값 As String
        Get
            Return 기본값_글
        End Get
        Set(ByVal 값 As String)
            기본값_글 = 값
            If 타입 = 3 Then 값_컨트롤.Text = 값
        End Set
    End Property

    ''' <summary>
    ''' The text of the value label (타입 3), refreshed from the linked node during a run.
    ''' </summary>
    Public Property 표시 As String
        Get
            Return 값_컨트롤.Text
        End Get
        Set(ByVal 값 As String)
            값_컨트롤.Text = 값
        End Set
    End Property

    ''' <summary>
    ''' The picture (타입 5), from the linked node's IMG.
    ''' </summary>
    Public Property 비트맵 As Bitmap
        Get
            Return 그림_컨트롤.Image
        End Get
        Set(ByVal 값 As Bitmap)
            그림_컨트롤.Image = 값
        End Set
    End Property

    ''' <summary>
    ''' Lays the option out for its type at the size of 위치: the caption on the left (a check box
    ''' carries its own), the type's control in the rest.
    ''' </summary>
    Public Sub 셋_오픈컨트롤_셋팅()
        Controls.Clear()
        Size = 위치.Size
        BorderStyle = IIf(테두리 = 0, BorderStyle.None, BorderStyle.FixedSingle)

        Dim 제목폭 As Integer = 0
        If 타입 <> 0 And Text <> "" Then
            제목_라벨.Text = Text
            If 타입 = 4 Then 제목폭 = Width Else 제목폭 = TextRenderer.MeasureText(Text, Font).Width + 4
            제목_라벨.SetBounds(0, 0, 제목폭, Height)
            Controls.Add(제목_라벨)
        End If

        Dim 입력 As Control = Nothing
        Select Case 타입
            Case 0
                체크_컨트롤.Text = Text
                입력 = 체크_컨트롤
            Case 1
                입력 = 콤보_컨트롤
            Case 2
                입력 = 텍스트_컨트롤
            Case 3
                입력 = 값_컨트롤
            Case 5
                입력 = 그림_컨트롤
        End Select
        If 입력 IsNot Nothing Then
            입력.SetBounds(제목폭, 0, Width - 제목폭, Height)
            Controls.Add(입력)
        End If
    End Sub
End Class
