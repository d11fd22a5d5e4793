<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 플레이어_미리보기_폼
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(플레이어_미리보기_폼))
        Me.미리보기_창 = New System.Windows.Forms.PictureBox()
        Me.좌표메인_패널 = New System.Windows.Forms.Panel()
        Me.스샷저장하기_버튼 = New System.Windows.Forms.Label()
        Me.이미지_DB관리창_버튼 = New System.Windows.Forms.Label()
        Me.이미지미리보기_버튼 = New System.Windows.Forms.Label()
        Me.미리보기_설정확인_버튼 = New System.Windows.Forms.Label()
        Me.좌표클릭_라벨 = New System.Windows.Forms.Label()
        Me.일대일_이미지보기_버튼 = New System.Windows.Forms.Label()
        Me.미리보기_닫기_버튼 = New System.Windows.Forms.Label()
        Me.터치버튼크기_라벨 = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.터치위치_콤보 = New System.Windows.Forms.ComboBox()
        Me.이미지회전_버튼 = New System.Windows.Forms.Label()
        Me.좌표표시_라벨 = New System.Windows.Forms.Label()
        Me.터치크기_패널 = New System.Windows.Forms.Panel()
        Me.미리보기용_백그라운드 = New System.ComponentModel.BackgroundWorker()
        Me.툴팁 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.미리보기_창, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.좌표메인_패널.SuspendLayout()
        CType(Me.터치버튼크기_라벨, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        '미리보기_창
        '
        Me.미리보기_창.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.미리보기_창.BackColor = System.Drawing.Color.Black
        Me.미리보기_창.BackgroundImage = CType(resources.GetObject("미리보기_창.BackgroundImage"), System.Drawing.Image)
        Me.미리보기_창.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.미리보기_창.Location = New System.Drawing.Point(1, 20)
        Me.미리보기_창.Name = "미리보기_창"
        Me.미리보기_창.Size = New System.Drawing.Size(492, 311)
        Me.미리보기_창.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.미리보기_창.TabIndex = 1
        Me.미리보기_창.TabStop = False
        '
        '좌표메인_패널
        '
        Me.좌표메인_패널.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.좌표메인_패널.BackColor = System.Drawing.Color.LightSlateGray
        Me.좌표메인_패널.Controls.Add(Me.스샷저장하기_버튼)
        Me.좌표메인_패널.Controls.Add(Me.이미지_DB관리창_버튼)
        Me.좌표메인_패널.Controls.Add(Me.이미지미리보기_버튼)
        Me.좌표메인_패널.Controls.Add(Me.미리보기_설정확인_버튼)
        Me.좌표메인_패널.Controls.Add(Me.좌표클릭_라벨)
        Me.좌표메인_패널.Controls.Add(Me.일대일_이미지보기_버튼)
        Me.좌표메인_패널.Controls.Add(Me.미리보기_닫기_버튼)
        Me.좌표메인_패널.Controls.Add(Me.터치버튼크기_라벨)
        Me.좌표메인_패널.Controls.Add(Me.Label1)
        Me.좌표메인_패널.Controls.Add(Me.터치위치_콤보)
        Me.좌표메인_패널.Controls.Add(Me.이미지회전_버튼)
        Me.좌표메인_패널.Controls.Add(Me.좌표표시_라벨)
        Me.좌표메인_패널.Location = New System.Drawing.Point(1, 1)
        Me.좌표메인_패널.Name = "좌표메인_패널"
        Me.좌표메인_패널.Size = New System.Drawing.Size(492, 18)
        Me.좌표메인_패널.TabIndex = 12
        '
        '스샷저장하기_버튼
        '
        Me.스샷저장하기_버튼.BackColor = System.Drawing.Color.LightSlateGray
        Me.스샷저장하기_버튼.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.스샷저장하기_버튼.ForeColor = System.Drawing.Color.White
        Me.스샷저장하기_버튼.Image = CType(resources.GetObject("스샷저장하기_버튼.Image"), System.Drawing.Image)
        Me.스샷저장하기_버튼.Location = New System.Drawing.Point(75, 1)
        Me.스샷저장하기_버튼.Name = "스샷저장하기_버튼"
        Me.스샷저장하기_버튼.Size = New System.Drawing.Size(16, 16)
        Me.스샷저장하기_버튼.TabIndex = 61
        Me.스샷저장하기_버튼.Tag = "180"
        Me.스샷저장하기_버튼.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.툴팁.SetToolTip(Me.스샷저장하기_버튼, "스샷이미지 저장")
        '
        '이미지_DB관리창_버튼
        '
        Me.이미지_DB관리창_버튼.BackColor = System.Drawing.Color.LightSlateGray
        Me.이미지_DB관리창_버튼.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.이미지_DB관리창_버튼.ForeColor = System.Drawing.Color.White
        Me.이미지_DB관리창_버튼.Image = CType(resources.GetObject("이미지_DB관리창_버튼.Image"), System.Drawing.Image)
        Me.이미지_DB관리창_버튼.Location = New System.Drawing.Point(101, 1)
        Me.이미지_DB관리창_버튼.Name = "이미지_DB관리창_버튼"
        Me.이미지_DB관리창_버튼.Size = New System.Drawing.Size(16, 16)
        Me.이미지_DB관리창_버튼.TabIndex = 60
        Me.이미지_DB관리창_버튼.Tag = "0"
        Me.이미지_DB관리창_버튼.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.툴팁.SetToolTip(Me.이미지_DB관리창_버튼, "이미지DB관리")
        '
        '이미지미리보기_버튼
        '
        Me.이미지미리보기_버튼.BackColor = System.Drawing.Color.LightSlateGray
        Me.이미지미리보기_버튼.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.이미지미리보기_버튼.ForeColor = System.Drawing.Color.White
        Me.이미지미리보기_버튼.Image = CType(resources.GetObject("이미지미리보기_버튼.Image"), System.Drawing.Image)
        Me.이미지미리보기_버튼.Location = New System.Drawing.Point(10, 3)
        Me.이미지미리보기_버튼.Name = "이미지미리보기_버튼"
        Me.이미지미리보기_버튼.Size = New System.Drawing.Size(16, 16)
        Me.이미지미리보기_버튼.TabIndex = 59
        Me.이미지미리보기_버튼.Tag = "0"
        Me.이미지미리보기_버튼.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.툴팁.SetToolTip(Me.이미지미리보기_버튼, "미리보기")
        '
        '미리보기_설정확인_버튼
        '
        Me.미리보기_설정확인_버튼.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.미리보기_설정확인_버튼.BackColor = System.Drawing.Color.Transparent
        Me.미리보기_설정확인_버튼.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.미리보기_설정확인_버튼.ForeColor = System.Drawing.Color.SteelBlue
        Me.미리보기_설정확인_버튼.Image = CType(resources.GetObject("미리보기_설정확인_버튼.Image"), System.Drawing.Image)
        Me.미리보기_설정확인_버튼.Location = New System.Drawing.Point(446, 1)
        Me.미리보기_설정확인_버튼.Name = "미리보기_설정확인_버튼"
        Me.미리보기_설정확인_버튼.Size = New System.Drawing.Size(18, 18)
        Me.미리보기_설정확인_버튼.TabIndex = 58
        Me.미리보기_설정확인_버튼.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.툴팁.SetToolTip(Me.미리보기_설정확인_버튼, "시작아이콘 위치 등록")
        '
        '좌표클릭_라벨
        '
        Me.좌표클릭_라벨.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.좌표클릭_라벨.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.좌표클릭_라벨.ForeColor = System.Drawing.Color.Yellow
        Me.좌표클릭_라벨.Location = New System.Drawing.Point(309, 4)
        Me.좌표클릭_라벨.Name = "좌표클릭_라벨"
        Me.좌표클릭_라벨.Size = New System.Drawing.Size(130, 15)
        Me.좌표클릭_라벨.TabIndex = 24
        Me.좌표클릭_라벨.Text = "시작아이콘:X | Y"
        Me.좌표클릭_라벨.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '일대일_이미지보기_버튼
        '
        Me.일대일_이미지보기_버튼.BackColor = System.Drawing.Color.LightSlateGray
        Me.일대일_이미지보기_버튼.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.일대일_이미지보기_버튼.ForeColor = System.Drawing.Color.White
        Me.일대일_이미지보기_버튼.Image = CType(resources.GetObject("일대일_이미지보기_버튼.Image"), System.Drawing.Image)
        Me.일대일_이미지보기_버튼.Location = New System.Drawing.Point(54, 1)
        Me.일대일_이미지보기_버튼.Name = "일대일_이미지보기_버튼"
        Me.일대일_이미지보기_버튼.Size = New System.Drawing.Size(16, 16)
        Me.일대일_이미지보기_버튼.TabIndex = 22
        Me.일대일_이미지보기_버튼.Tag = "180"
        Me.일대일_이미지보기_버튼.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.툴팁.SetToolTip(Me.일대일_이미지보기_버튼, "스샷이미지 1:1 보기")
        '
        '미리보기_닫기_버튼
        '
        Me.미리보기_닫기_버튼.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.미리보기_닫기_버튼.BackColor = System.Drawing.Color.LightSlateGray
        Me.미리보기_닫기_버튼.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.미리보기_닫기_버튼.ForeColor = System.Drawing.Color.LightSkyBlue
        Me.미리보기_닫기_버튼.Image = CType(resources.GetObject("미리보기_닫기_버튼.Image"), System.Drawing.Image)
        Me.미리보기_닫기_버튼.Location = New System.Drawing.Point(473, 1)
        Me.미리보기_닫기_버튼.Name = "미리보기_닫기_버튼"
        Me.미리보기_닫기_버튼.Size = New System.Drawing.Size(16, 16)
        Me.미리보기_닫기_버튼.TabIndex = 21
        Me.미리보기_닫기_버튼.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.툴팁.SetToolTip(Me.미리보기_닫기_버튼, "스샷화면 닫기")
        '
        '터치버튼크기_라벨
        '
        Me.터치버튼크기_라벨.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.터치버튼크기_라벨.Location = New System.Drawing.Point(299, 0)
        Me.터치버튼크기_라벨.Maximum = New Decimal(New Integer() {150, 0, 0, 0})
        Me.터치버튼크기_라벨.Name = "터치버튼크기_라벨"
        Me.터치버튼크기_라벨.Size = New System.Drawing.Size(42, 21)
        Me.터치버튼크기_라벨.TabIndex = 20
        Me.터치버튼크기_라벨.Visible = False
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(186, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 13)
        Me.Label1.TabIndex = 19
        Me.Label1.Text = "소프트키"
        Me.Label1.Visible = False
        '
        '터치위치_콤보
        '
        Me.터치위치_콤보.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.터치위치_콤보.Font = New System.Drawing.Font("돋움", 9.0!)
        Me.터치위치_콤보.FormattingEnabled = True
        Me.터치위치_콤보.Items.AddRange(New Object() {"없음", "하", "우"})
        Me.터치위치_콤보.Location = New System.Drawing.Point(245, -1)
        Me.터치위치_콤보.Name = "터치위치_콤보"
        Me.터치위치_콤보.Size = New System.Drawing.Size(51, 20)
        Me.터치위치_콤보.TabIndex = 18
        Me.터치위치_콤보.Visible = False
        '
        '이미지회전_버튼
        '
        Me.이미지회전_버튼.BackColor = System.Drawing.Color.LightSlateGray
        Me.이미지회전_버튼.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.이미지회전_버튼.ForeColor = System.Drawing.Color.White
        Me.이미지회전_버튼.Image = CType(resources.GetObject("이미지회전_버튼.Image"), System.Drawing.Image)
        Me.이미지회전_버튼.Location = New System.Drawing.Point(33, 1)
        Me.이미지회전_버튼.Name = "이미지회전_버튼"
        Me.이미지회전_버튼.Size = New System.Drawing.Size(16, 16)
        Me.이미지회전_버튼.TabIndex = 14
        Me.이미지회전_버튼.Tag = "0"
        Me.이미지회전_버튼.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.툴팁.SetToolTip(Me.이미지회전_버튼, "스샷 이미지 회전")
        '
        '좌표표시_라벨
        '
        Me.좌표표시_라벨.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.좌표표시_라벨.ForeColor = System.Drawing.Color.White
        Me.좌표표시_라벨.Location = New System.Drawing.Point(128, 4)
        Me.좌표표시_라벨.Name = "좌표표시_라벨"
        Me.좌표표시_라벨.Size = New System.Drawing.Size(68, 15)
        Me.좌표표시_라벨.TabIndex = 16
        Me.좌표표시_라벨.Text = "X | Y"
        Me.좌표표시_라벨.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '터치크기_패널
        '
        Me.터치크기_패널.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.터치크기_패널.BackColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.터치크기_패널.Location = New System.Drawing.Point(52, 296)
        Me.터치크기_패널.Name = "터치크기_패널"
        Me.터치크기_패널.Size = New System.Drawing.Size(364, 19)
        Me.터치크기_패널.TabIndex = 13
        Me.터치크기_패널.Visible = False
        '
        '미리보기용_백그라운드
        '
        '
        '플레이어_미리보기_폼
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(494, 332)
        Me.Controls.Add(Me.터치크기_패널)
        Me.Controls.Add(Me.좌표메인_패널)
        Me.Controls.Add(Me.미리보기_창)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "플레이어_미리보기_폼"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "좌표설정"
        CType(Me.미리보기_창, System.ComponentModel.ISupportInitialize).EndInit()
        Me.좌표메인_패널.ResumeLayout(False)
        CType(Me.터치버튼크기_라벨, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents 미리보기_창 As System.Windows.Forms.PictureBox
    Friend WithEvents 좌표메인_패널 As System.Windows.Forms.Panel
    Friend WithEvents 좌표표시_라벨 As System.Windows.Forms.Label
    Friend WithEvents 터치버튼크기_라벨 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents 터치위치_콤보 As System.Windows.Forms.ComboBox
    Friend WithEvents 터치크기_패널 As System.Windows.Forms.Panel
    Friend WithEvents 이미지회전_버튼 As System.Windows.Forms.Label
    Friend WithEvents 미리보기_닫기_버튼 As System.Windows.Forms.Label
    Friend WithEvents 일대일_이미지보기_버튼 As System.Windows.Forms.Label
    Friend WithEvents 미리보기용_백그라운드 As System.ComponentModel.BackgroundWorker
    Friend WithEvents 툴팁 As System.Windows.Forms.ToolTip
    Friend WithEvents 좌표클릭_라벨 As System.Windows.Forms.Label
    Friend WithEvents 미리보기_설정확인_버튼 As System.Windows.Forms.Label
    Friend WithEvents 이미지미리보기_버튼 As System.Windows.Forms.Label
    Friend WithEvents 이미지_DB관리창_버튼 As System.Windows.Forms.Label
    Friend WithEvents 스샷저장하기_버튼 As System.Windows.Forms.Label
End Class
