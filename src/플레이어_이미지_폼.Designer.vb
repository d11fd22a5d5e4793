<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 플레이어_이미지_폼
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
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

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(플레이어_이미지_폼))
        Me.이미지박스_타이틀바 = New System.Windows.Forms.PictureBox()
        Me.이미지박스_배경색_바탕 = New System.Windows.Forms.PictureBox()
        Me.스크롤바_수직_컨트롤 = New System.Windows.Forms.VScrollBar()
        Me.이미지박스_창닫기_버튼 = New System.Windows.Forms.Label()
        Me.툴팁 = New System.Windows.Forms.ToolTip(Me.components)
        Me.이미지_목록_콤보 = New System.Windows.Forms.ComboBox()
        Me.이미지_다시찍기_버튼 = New System.Windows.Forms.PictureBox()
        Me.이미지_프리뷰_패널 = New System.Windows.Forms.PictureBox()
        Me.이미지_적용_버튼 = New System.Windows.Forms.Button()
        Me.이미지_저장_버튼 = New System.Windows.Forms.Button()
        Me.픽쳐박스 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        CType(Me.이미지박스_타이틀바, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.이미지박스_배경색_바탕, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.이미지_다시찍기_버튼, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.이미지_프리뷰_패널, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.픽쳐박스, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        '이미지박스_타이틀바
        '
        Me.이미지박스_타이틀바.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.이미지박스_타이틀바.BackColor = System.Drawing.Color.LightSlateGray
        Me.이미지박스_타이틀바.Enabled = False
        Me.이미지박스_타이틀바.Location = New System.Drawing.Point(2, 2)
        Me.이미지박스_타이틀바.Name = "이미지박스_타이틀바"
        Me.이미지박스_타이틀바.Size = New System.Drawing.Size(316, 18)
        Me.이미지박스_타이틀바.TabIndex = 79
        Me.이미지박스_타이틀바.TabStop = False
        '
        '이미지박스_배경색_바탕
        '
        Me.이미지박스_배경색_바탕.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.이미지박스_배경색_바탕.BackColor = System.Drawing.Color.White
        Me.이미지박스_배경색_바탕.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.이미지박스_배경색_바탕.Enabled = False
        Me.이미지박스_배경색_바탕.Location = New System.Drawing.Point(2, 18)
        Me.이미지박스_배경색_바탕.Name = "이미지박스_배경색_바탕"
        Me.이미지박스_배경색_바탕.Size = New System.Drawing.Size(316, 428)
        Me.이미지박스_배경색_바탕.TabIndex = 80
        Me.이미지박스_배경색_바탕.TabStop = False
        '
        '스크롤바_수직_컨트롤
        '
        Me.스크롤바_수직_컨트롤.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.스크롤바_수직_컨트롤.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.스크롤바_수직_컨트롤.LargeChange = 100
        Me.스크롤바_수직_컨트롤.Location = New System.Drawing.Point(287, 112)
        Me.스크롤바_수직_컨트롤.Maximum = 1800
        Me.스크롤바_수직_컨트롤.Name = "스크롤바_수직_컨트롤"
        Me.스크롤바_수직_컨트롤.Size = New System.Drawing.Size(18, 323)
        Me.스크롤바_수직_컨트롤.TabIndex = 103
        '
        '이미지박스_창닫기_버튼
        '
        Me.이미지박스_창닫기_버튼.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.이미지박스_창닫기_버튼.BackColor = System.Drawing.Color.LightSlateGray
        Me.이미지박스_창닫기_버튼.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.이미지박스_창닫기_버튼.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.이미지박스_창닫기_버튼.ForeColor = System.Drawing.Color.LightSlateGray
        Me.이미지박스_창닫기_버튼.Image = CType(resources.GetObject("이미지박스_창닫기_버튼.Image"), System.Drawing.Image)
        Me.이미지박스_창닫기_버튼.Location = New System.Drawing.Point(298, 3)
        Me.이미지박스_창닫기_버튼.Name = "이미지박스_창닫기_버튼"
        Me.이미지박스_창닫기_버튼.Size = New System.Drawing.Size(16, 16)
        Me.이미지박스_창닫기_버튼.TabIndex = 101
        Me.이미지박스_창닫기_버튼.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.툴팁.SetToolTip(Me.이미지박스_창닫기_버튼, "이미지창 닫기")
        '
        '이미지_목록_콤보
        '
        Me.이미지_목록_콤보.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.이미지_목록_콤보.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.이미지_목록_콤보.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.이미지_목록_콤보.FormattingEnabled = True
        Me.이미지_목록_콤보.Items.AddRange(New Object() {"일반서브", "스킬서브"})
        Me.이미지_목록_콤보.Location = New System.Drawing.Point(17, 36)
        Me.이미지_목록_콤보.Name = "이미지_목록_콤보"
        Me.이미지_목록_콤보.Size = New System.Drawing.Size(175, 21)
        Me.이미지_목록_콤보.TabIndex = 105
        Me.이미지_목록_콤보.TabStop = False
        Me.툴팁.SetToolTip(Me.이미지_목록_콤보, "이미지목록")
        '
        '이미지_다시찍기_버튼
        '
        Me.이미지_다시찍기_버튼.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.이미지_다시찍기_버튼.BackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(159, Byte), Integer), CType(CType(173, Byte), Integer))
        Me.이미지_다시찍기_버튼.Image = CType(resources.GetObject("이미지_다시찍기_버튼.Image"), System.Drawing.Image)
        Me.이미지_다시찍기_버튼.Location = New System.Drawing.Point(210, 30)
        Me.이미지_다시찍기_버튼.Name = "이미지_다시찍기_버튼"
        Me.이미지_다시찍기_버튼.Size = New System.Drawing.Size(41, 20)
        Me.이미지_다시찍기_버튼.TabIndex = 107
        Me.이미지_다시찍기_버튼.TabStop = False
        Me.이미지_다시찍기_버튼.Tag = ""
        Me.툴팁.SetToolTip(Me.이미지_다시찍기_버튼, "현재 화면이미지 업데이트")
        '
        '이미지_프리뷰_패널
        '
        Me.이미지_프리뷰_패널.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.이미지_프리뷰_패널.BackColor = System.Drawing.Color.Black
        Me.이미지_프리뷰_패널.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.이미지_프리뷰_패널.Location = New System.Drawing.Point(233, 41)
        Me.이미지_프리뷰_패널.Margin = New System.Windows.Forms.Padding(0)
        Me.이미지_프리뷰_패널.Name = "이미지_프리뷰_패널"
        Me.이미지_프리뷰_패널.Size = New System.Drawing.Size(64, 64)
        Me.이미지_프리뷰_패널.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.이미지_프리뷰_패널.TabIndex = 108
        Me.이미지_프리뷰_패널.TabStop = False
        Me.툴팁.SetToolTip(Me.이미지_프리뷰_패널, "이미지")
        '
        '이미지_적용_버튼
        '
        Me.이미지_적용_버튼.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.이미지_적용_버튼.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.이미지_적용_버튼.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.이미지_적용_버튼.Enabled = False
        Me.이미지_적용_버튼.FlatAppearance.BorderSize = 0
        Me.이미지_적용_버튼.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.이미지_적용_버튼.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.이미지_적용_버튼.Image = CType(resources.GetObject("이미지_적용_버튼.Image"), System.Drawing.Image)
        Me.이미지_적용_버튼.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.이미지_적용_버튼.Location = New System.Drawing.Point(18, 68)
        Me.이미지_적용_버튼.Name = "이미지_적용_버튼"
        Me.이미지_적용_버튼.Size = New System.Drawing.Size(68, 21)
        Me.이미지_적용_버튼.TabIndex = 109
        Me.이미지_적용_버튼.TabStop = False
        Me.이미지_적용_버튼.Text = "적 용"
        Me.이미지_적용_버튼.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.툴팁.SetToolTip(Me.이미지_적용_버튼, "설정값 적용")
        Me.이미지_적용_버튼.UseVisualStyleBackColor = False
        '
        '이미지_저장_버튼
        '
        Me.이미지_저장_버튼.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.이미지_저장_버튼.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.이미지_저장_버튼.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.이미지_저장_버튼.Enabled = False
        Me.이미지_저장_버튼.FlatAppearance.BorderSize = 0
        Me.이미지_저장_버튼.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.이미지_저장_버튼.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.이미지_저장_버튼.Image = CType(resources.GetObject("이미지_저장_버튼.Image"), System.Drawing.Image)
        Me.이미지_저장_버튼.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.이미지_저장_버튼.Location = New System.Drawing.Point(123, 68)
        Me.이미지_저장_버튼.Name = "이미지_저장_버튼"
        Me.이미지_저장_버튼.Size = New System.Drawing.Size(68, 21)
        Me.이미지_저장_버튼.TabIndex = 110
        Me.이미지_저장_버튼.TabStop = False
        Me.이미지_저장_버튼.Text = "저 장"
        Me.이미지_저장_버튼.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.툴팁.SetToolTip(Me.이미지_저장_버튼, "설정값 저장")
        Me.이미지_저장_버튼.UseVisualStyleBackColor = False
        '
        '픽쳐박스
        '
        Me.픽쳐박스.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.픽쳐박스.BackColor = System.Drawing.Color.LightSteelBlue
        Me.픽쳐박스.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.픽쳐박스.InitialImage = CType(resources.GetObject("픽쳐박스.InitialImage"), System.Drawing.Image)
        Me.픽쳐박스.Location = New System.Drawing.Point(14, 112)
        Me.픽쳐박스.Name = "픽쳐박스"
        Me.픽쳐박스.Size = New System.Drawing.Size(273, 323)
        Me.픽쳐박스.TabIndex = 104
        Me.픽쳐박스.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(159, Byte), Integer), CType(CType(173, Byte), Integer))
        Me.PictureBox1.Location = New System.Drawing.Point(12, 30)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(295, 407)
        Me.PictureBox1.TabIndex = 106
        Me.PictureBox1.TabStop = False
        '
        '플레이어_이미지_폼
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(75, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(320, 448)
        Me.Controls.Add(Me.이미지_저장_버튼)
        Me.Controls.Add(Me.이미지_적용_버튼)
        Me.Controls.Add(Me.이미지_프리뷰_패널)
        Me.Controls.Add(Me.이미지_다시찍기_버튼)
        Me.Controls.Add(Me.이미지_목록_콤보)
        Me.Controls.Add(Me.픽쳐박스)
        Me.Controls.Add(Me.스크롤바_수직_컨트롤)
        Me.Controls.Add(Me.이미지박스_창닫기_버튼)
        Me.Controls.Add(Me.이미지박스_타이틀바)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.이미지박스_배경색_바탕)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "플레이어_이미지_폼"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "플레이어_이미지_폼"
        CType(Me.이미지박스_타이틀바, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.이미지박스_배경색_바탕, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.이미지_다시찍기_버튼, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.이미지_프리뷰_패널, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.픽쳐박스, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents 이미지박스_타이틀바 As System.Windows.Forms.PictureBox
    Friend WithEvents 이미지박스_배경색_바탕 As System.Windows.Forms.PictureBox
    Friend WithEvents 스크롤바_수직_컨트롤 As System.Windows.Forms.VScrollBar
    Friend WithEvents 이미지박스_창닫기_버튼 As System.Windows.Forms.Label
    Friend WithEvents 툴팁 As System.Windows.Forms.ToolTip
    Friend WithEvents 픽쳐박스 As System.Windows.Forms.PictureBox
    Friend WithEvents 이미지_목록_콤보 As System.Windows.Forms.ComboBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents 이미지_다시찍기_버튼 As System.Windows.Forms.PictureBox
    Friend WithEvents 이미지_프리뷰_패널 As System.Windows.Forms.PictureBox
    Friend WithEvents 이미지_적용_버튼 As System.Windows.Forms.Button
    Friend WithEvents 이미지_저장_버튼 As System.Windows.Forms.Button
End Class
