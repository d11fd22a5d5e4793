Partial Class 플레이어_제어_폼
    Inherits System.Windows.Forms.Form

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 디자이너를 사용하십시오. 
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(플레이어_제어_폼))
        Me.미리보기_셋팅_버튼 = New System.Windows.Forms.Label()
        Me.제어컨트롤_패널 = New System.Windows.Forms.Panel()
        Me.인식률_버튼 = New System.Windows.Forms.PictureBox()
        Me.인식률_업_버튼 = New System.Windows.Forms.PictureBox()
        Me.인식률_다운_버튼 = New System.Windows.Forms.PictureBox()
        Me.스피드_업_버튼 = New System.Windows.Forms.PictureBox()
        Me.스피드_다운_버튼 = New System.Windows.Forms.PictureBox()
        Me.스피드_버튼 = New System.Windows.Forms.PictureBox()
        Me.로그창_보기_버튼 = New System.Windows.Forms.Label()
        Me.LED_노 = New System.Windows.Forms.PictureBox()
        Me.LED_적 = New System.Windows.Forms.PictureBox()
        Me.LED_청 = New System.Windows.Forms.PictureBox()
        Me.LED_녹 = New System.Windows.Forms.PictureBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.재접속시간_라벨 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.자동루틴_상황_라벨 = New System.Windows.Forms.Label()
        Me.오토일시정지_버튼 = New System.Windows.Forms.Label()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.자동루틴_상황_그래프_패널 = New System.Windows.Forms.Panel()
        Me.오토시작_버튼 = New System.Windows.Forms.Label()
        Me.타이머_라벨 = New System.Windows.Forms.Label()
        Me.채팅창_보기_버튼 = New System.Windows.Forms.Label()
        Me.셋팅_선택_이름 = New System.Windows.Forms.Label()
        Me.LED_노_아이콘 = New System.Windows.Forms.PictureBox()
        Me.LED_적_아이콘 = New System.Windows.Forms.PictureBox()
        Me.LED_청_아이콘 = New System.Windows.Forms.PictureBox()
        Me.LED_녹_아이콘 = New System.Windows.Forms.PictureBox()
        Me.셋팅_선택_콤보 = New System.Windows.Forms.ComboBox()
        Me.셋팅_추가_버튼 = New System.Windows.Forms.Label()
        Me.셋팅_저장_버튼 = New System.Windows.Forms.Label()
        Me.셋팅_취소_버튼 = New System.Windows.Forms.Label()
        Me.셋팅_삭제_버튼 = New System.Windows.Forms.Label()
        Me.설정저장_패널 = New System.Windows.Forms.Panel()
        Me.셋팅_다중설정_버튼 = New System.Windows.Forms.Label()
        Me.셋팅_추가_이름_라벨 = New System.Windows.Forms.TextBox()
        Me.셋팅_확인_버튼 = New System.Windows.Forms.Label()
        Me.설정추가_패널 = New System.Windows.Forms.Panel()
        Me.상황판_타이머 = New System.Windows.Forms.Timer(Me.components)
        Me.메인_픽쳐박스 = New System.Windows.Forms.PictureBox()
        Me.컨트롤폼_패널 = New System.Windows.Forms.Panel()
        Me.오토시작_아이콘 = New System.Windows.Forms.PictureBox()
        Me.오토일시정지_아이콘 = New System.Windows.Forms.PictureBox()
        Me.탭_버튼2 = New System.Windows.Forms.PictureBox()
        Me.탭_버튼3 = New System.Windows.Forms.PictureBox()
        Me.탭_버튼1 = New System.Windows.Forms.PictureBox()
        Me.탭_버튼0 = New System.Windows.Forms.PictureBox()
        Me.툴팁 = New System.Windows.Forms.ToolTip(Me.components)
        Me.셋팅_닫기_버튼 = New System.Windows.Forms.Label()
        Me.셋팅_업_버튼 = New System.Windows.Forms.Label()
        Me.셋팅_다운_버튼 = New System.Windows.Forms.Label()
        Me.LED_백그라운드 = New System.ComponentModel.BackgroundWorker()
        Me.스피드이미지 = New System.Windows.Forms.ImageList(Me.components)
        Me.추가인식률이미지 = New System.Windows.Forms.ImageList(Me.components)
        Me.탭_버튼4 = New System.Windows.Forms.PictureBox()
        Me.탭_버튼5 = New System.Windows.Forms.PictureBox()
        Me.색상변환이미지 = New System.Windows.Forms.ImageList(Me.components)
        Me.탭_버튼6 = New System.Windows.Forms.PictureBox()
        Me.탭_버튼7 = New System.Windows.Forms.PictureBox()
        Me.탭_버튼10 = New System.Windows.Forms.PictureBox()
        Me.탭_버튼8 = New System.Windows.Forms.PictureBox()
        Me.탭_버튼11 = New System.Windows.Forms.PictureBox()
        Me.탭_버튼9 = New System.Windows.Forms.PictureBox()
        Me.설정다중_패널 = New System.Windows.Forms.Panel()
        Me.셋팅_선택_리스트뷰 = New System.Windows.Forms.ListView()
        Me.NO = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LNAME = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.제어컨트롤_패널.SuspendLayout()
        CType(Me.인식률_버튼, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.인식률_업_버튼, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.인식률_다운_버튼, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.스피드_업_버튼, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.스피드_다운_버튼, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.스피드_버튼, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LED_노, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LED_적, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LED_청, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LED_녹, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LED_노_아이콘, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LED_적_아이콘, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LED_청_아이콘, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LED_녹_아이콘, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.설정저장_패널.SuspendLayout()
        Me.설정추가_패널.SuspendLayout()
        CType(Me.메인_픽쳐박스, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.컨트롤폼_패널.SuspendLayout()
        CType(Me.오토시작_아이콘, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.오토일시정지_아이콘, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.탭_버튼2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.탭_버튼3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.탭_버튼1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.탭_버튼0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.탭_버튼4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.탭_버튼5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.탭_버튼6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.탭_버튼7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.탭_버튼10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.탭_버튼8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.탭_버튼11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.탭_버튼9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.설정다중_패널.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        '미리보기_셋팅_버튼
        '
        Me.미리보기_셋팅_버튼.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.미리보기_셋팅_버튼.BackColor = System.Drawing.Color.Transparent
        Me.미리보기_셋팅_버튼.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.미리보기_셋팅_버튼.ForeColor = System.Drawing.Color.LightSkyBlue
        Me.미리보기_셋팅_버튼.Image = CType(resources.GetObject("미리보기_셋팅_버튼.Image"), System.Drawing.Image)
        Me.미리보기_셋팅_버튼.Location = New System.Drawing.Point(412, 7)
        Me.미리보기_셋팅_버튼.Name = "미리보기_셋팅_버튼"
        Me.미리보기_셋팅_버튼.Size = New System.Drawing.Size(22, 24)
        Me.미리보기_셋팅_버튼.TabIndex = 10
        Me.미리보기_셋팅_버튼.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.툴팁.SetToolTip(Me.미리보기_셋팅_버튼, "미리보기 및 게임환경 설정")
        '
        '제어컨트롤_패널
        '
        Me.제어컨트롤_패널.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.제어컨트롤_패널.BackColor = System.Drawing.Color.Transparent
        Me.제어컨트롤_패널.Controls.Add(Me.인식률_버튼)
        Me.제어컨트롤_패널.Controls.Add(Me.인식률_업_버튼)
        Me.제어컨트롤_패널.Controls.Add(Me.인식률_다운_버튼)
        Me.제어컨트롤_패널.Controls.Add(Me.스피드_업_버튼)
        Me.제어컨트롤_패널.Controls.Add(Me.스피드_다운_버튼)
        Me.제어컨트롤_패널.Controls.Add(Me.스피드_버튼)
        Me.제어컨트롤_패널.Controls.Add(Me.로그창_보기_버튼)
        Me.제어컨트롤_패널.Controls.Add(Me.LED_노)
        Me.제어컨트롤_패널.Controls.Add(Me.LED_적)
        Me.제어컨트롤_패널.Controls.Add(Me.LED_청)
        Me.제어컨트롤_패널.Controls.Add(Me.LED_녹)
        Me.제어컨트롤_패널.Controls.Add(Me.Label2)
        Me.제어컨트롤_패널.Controls.Add(Me.재접속시간_라벨)
        Me.제어컨트롤_패널.Controls.Add(Me.Label1)
        Me.제어컨트롤_패널.Controls.Add(Me.자동루틴_상황_라벨)
        Me.제어컨트롤_패널.Controls.Add(Me.오토일시정지_버튼)
        Me.제어컨트롤_패널.Controls.Add(Me.PictureBox3)
        Me.제어컨트롤_패널.Controls.Add(Me.PictureBox2)
        Me.제어컨트롤_패널.Controls.Add(Me.PictureBox1)
        Me.제어컨트롤_패널.Controls.Add(Me.자동루틴_상황_그래프_패널)
        Me.제어컨트롤_패널.Controls.Add(Me.오토시작_버튼)
        Me.제어컨트롤_패널.Controls.Add(Me.미리보기_셋팅_버튼)
        Me.제어컨트롤_패널.Controls.Add(Me.타이머_라벨)
        Me.제어컨트롤_패널.Controls.Add(Me.채팅창_보기_버튼)
        Me.제어컨트롤_패널.Controls.Add(Me.셋팅_선택_이름)
        Me.제어컨트롤_패널.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.제어컨트롤_패널.Location = New System.Drawing.Point(13, 8)
        Me.제어컨트롤_패널.Name = "제어컨트롤_패널"
        Me.제어컨트롤_패널.Size = New System.Drawing.Size(439, 33)
        Me.제어컨트롤_패널.TabIndex = 12
        '
        '인식률_버튼
        '
        Me.인식률_버튼.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.인식률_버튼.Image = CType(resources.GetObject("인식률_버튼.Image"), System.Drawing.Image)
        Me.인식률_버튼.Location = New System.Drawing.Point(273, 4)
        Me.인식률_버튼.Name = "인식률_버튼"
        Me.인식률_버튼.Size = New System.Drawing.Size(11, 31)
        Me.인식률_버튼.TabIndex = 132
        Me.인식률_버튼.TabStop = False
        Me.툴팁.SetToolTip(Me.인식률_버튼, "이미지 인식률 보정")
        '
        '인식률_업_버튼
        '
        Me.인식률_업_버튼.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.인식률_업_버튼.Image = CType(resources.GetObject("인식률_업_버튼.Image"), System.Drawing.Image)
        Me.인식률_업_버튼.Location = New System.Drawing.Point(286, 5)
        Me.인식률_업_버튼.Name = "인식률_업_버튼"
        Me.인식률_업_버튼.Size = New System.Drawing.Size(10, 10)
        Me.인식률_업_버튼.TabIndex = 131
        Me.인식률_업_버튼.TabStop = False
        Me.툴팁.SetToolTip(Me.인식률_업_버튼, "추가 인식률 업")
        '
        '인식률_다운_버튼
        '
        Me.인식률_다운_버튼.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.인식률_다운_버튼.Image = CType(resources.GetObject("인식률_다운_버튼.Image"), System.Drawing.Image)
        Me.인식률_다운_버튼.Location = New System.Drawing.Point(285, 21)
        Me.인식률_다운_버튼.Name = "인식률_다운_버튼"
        Me.인식률_다운_버튼.Size = New System.Drawing.Size(10, 10)
        Me.인식률_다운_버튼.TabIndex = 130
        Me.인식률_다운_버튼.TabStop = False
        Me.툴팁.SetToolTip(Me.인식률_다운_버튼, "추가 인식률 다운")
        '
        '스피드_업_버튼
        '
        Me.스피드_업_버튼.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.스피드_업_버튼.Image = CType(resources.GetObject("스피드_업_버튼.Image"), System.Drawing.Image)
        Me.스피드_업_버튼.Location = New System.Drawing.Point(260, 5)
        Me.스피드_업_버튼.Name = "스피드_업_버튼"
        Me.스피드_업_버튼.Size = New System.Drawing.Size(10, 10)
        Me.스피드_업_버튼.TabIndex = 129
        Me.스피드_업_버튼.TabStop = False
        Me.툴팁.SetToolTip(Me.스피드_업_버튼, "속도 빠르게")
        '
        '스피드_다운_버튼
        '
        Me.스피드_다운_버튼.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.스피드_다운_버튼.Image = CType(resources.GetObject("스피드_다운_버튼.Image"), System.Drawing.Image)
        Me.스피드_다운_버튼.Location = New System.Drawing.Point(259, 21)
        Me.스피드_다운_버튼.Name = "스피드_다운_버튼"
        Me.스피드_다운_버튼.Size = New System.Drawing.Size(10, 10)
        Me.스피드_다운_버튼.TabIndex = 60
        Me.스피드_다운_버튼.TabStop = False
        Me.툴팁.SetToolTip(Me.스피드_다운_버튼, "속도 느리게")
        '
        '스피드_버튼
        '
        Me.스피드_버튼.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.스피드_버튼.Image = CType(resources.GetObject("스피드_버튼.Image"), System.Drawing.Image)
        Me.스피드_버튼.Location = New System.Drawing.Point(236, 6)
        Me.스피드_버튼.Name = "스피드_버튼"
        Me.스피드_버튼.Size = New System.Drawing.Size(28, 25)
        Me.스피드_버튼.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.스피드_버튼.TabIndex = 128
        Me.스피드_버튼.TabStop = False
        Me.툴팁.SetToolTip(Me.스피드_버튼, "스크립트 수행 속도")
        '
        '로그창_보기_버튼
        '
        Me.로그창_보기_버튼.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.로그창_보기_버튼.BackColor = System.Drawing.Color.Transparent
        Me.로그창_보기_버튼.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.로그창_보기_버튼.ForeColor = System.Drawing.Color.LightSkyBlue
        Me.로그창_보기_버튼.Image = CType(resources.GetObject("로그창_보기_버튼.Image"), System.Drawing.Image)
        Me.로그창_보기_버튼.Location = New System.Drawing.Point(388, 7)
        Me.로그창_보기_버튼.Name = "로그창_보기_버튼"
        Me.로그창_보기_버튼.Size = New System.Drawing.Size(22, 24)
        Me.로그창_보기_버튼.TabIndex = 123
        Me.로그창_보기_버튼.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.툴팁.SetToolTip(Me.로그창_보기_버튼, "로그 보기")
        '
        'LED_노
        '
        Me.LED_노.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.LED_노.Location = New System.Drawing.Point(107, 13)
        Me.LED_노.Name = "LED_노"
        Me.LED_노.Size = New System.Drawing.Size(12, 12)
        Me.LED_노.TabIndex = 122
        Me.LED_노.TabStop = False
        '
        'LED_적
        '
        Me.LED_적.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.LED_적.Location = New System.Drawing.Point(155, 13)
        Me.LED_적.Name = "LED_적"
        Me.LED_적.Size = New System.Drawing.Size(12, 12)
        Me.LED_적.TabIndex = 121
        Me.LED_적.TabStop = False
        '
        'LED_청
        '
        Me.LED_청.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.LED_청.Location = New System.Drawing.Point(139, 13)
        Me.LED_청.Name = "LED_청"
        Me.LED_청.Size = New System.Drawing.Size(12, 12)
        Me.LED_청.TabIndex = 120
        Me.LED_청.TabStop = False
        '
        'LED_녹
        '
        Me.LED_녹.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.LED_녹.Location = New System.Drawing.Point(123, 13)
        Me.LED_녹.Name = "LED_녹"
        Me.LED_녹.Size = New System.Drawing.Size(12, 12)
        Me.LED_녹.TabIndex = 119
        Me.LED_녹.TabStop = False
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Image = CType(resources.GetObject("Label2.Image"), System.Drawing.Image)
        Me.Label2.Location = New System.Drawing.Point(299, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(16, 16)
        Me.Label2.TabIndex = 118
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.툴팁.SetToolTip(Me.Label2, "재접속 시간")
        '
        '재접속시간_라벨
        '
        Me.재접속시간_라벨.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.재접속시간_라벨.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.재접속시간_라벨.Location = New System.Drawing.Point(318, 11)
        Me.재접속시간_라벨.Name = "재접속시간_라벨"
        Me.재접속시간_라벨.Size = New System.Drawing.Size(29, 14)
        Me.재접속시간_라벨.TabIndex = 117
        Me.재접속시간_라벨.Text = "0"
        Me.재접속시간_라벨.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.툴팁.SetToolTip(Me.재접속시간_라벨, "재접속 시간")
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("돋움", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(94, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(348, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(11, 12)
        Me.Label1.TabIndex = 116
        Me.Label1.Text = "분"
        Me.툴팁.SetToolTip(Me.Label1, "재접속 시간")
        '
        '자동루틴_상황_라벨
        '
        Me.자동루틴_상황_라벨.AutoSize = True
        Me.자동루틴_상황_라벨.ForeColor = System.Drawing.Color.White
        Me.자동루틴_상황_라벨.Location = New System.Drawing.Point(2, 1)
        Me.자동루틴_상황_라벨.Name = "자동루틴_상황_라벨"
        Me.자동루틴_상황_라벨.Size = New System.Drawing.Size(53, 12)
        Me.자동루틴_상황_라벨.TabIndex = 115
        Me.자동루틴_상황_라벨.Text = "스크립트"
        Me.자동루틴_상황_라벨.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '오토일시정지_버튼
        '
        Me.오토일시정지_버튼.Enabled = False
        Me.오토일시정지_버튼.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.오토일시정지_버튼.ForeColor = System.Drawing.Color.White
        Me.오토일시정지_버튼.Image = CType(resources.GetObject("오토일시정지_버튼.Image"), System.Drawing.Image)
        Me.오토일시정지_버튼.Location = New System.Drawing.Point(211, 10)
        Me.오토일시정지_버튼.Name = "오토일시정지_버튼"
        Me.오토일시정지_버튼.Size = New System.Drawing.Size(14, 14)
        Me.오토일시정지_버튼.TabIndex = 3
        Me.오토일시정지_버튼.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.툴팁.SetToolTip(Me.오토일시정지_버튼, "일시정지")
        '
        'PictureBox3
        '
        Me.PictureBox3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox3.BackColor = System.Drawing.Color.DimGray
        Me.PictureBox3.Location = New System.Drawing.Point(366, 5)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(1, 24)
        Me.PictureBox3.TabIndex = 114
        Me.PictureBox3.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.DimGray
        Me.PictureBox2.Location = New System.Drawing.Point(179, 5)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(1, 24)
        Me.PictureBox2.TabIndex = 113
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.DimGray
        Me.PictureBox1.Location = New System.Drawing.Point(233, 5)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1, 24)
        Me.PictureBox1.TabIndex = 112
        Me.PictureBox1.TabStop = False
        '
        '자동루틴_상황_그래프_패널
        '
        Me.자동루틴_상황_그래프_패널.BackColor = System.Drawing.Color.White
        Me.자동루틴_상황_그래프_패널.Location = New System.Drawing.Point(107, 27)
        Me.자동루틴_상황_그래프_패널.Name = "자동루틴_상황_그래프_패널"
        Me.자동루틴_상황_그래프_패널.Size = New System.Drawing.Size(60, 2)
        Me.자동루틴_상황_그래프_패널.TabIndex = 16
        '
        '오토시작_버튼
        '
        Me.오토시작_버튼.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.오토시작_버튼.ForeColor = System.Drawing.Color.White
        Me.오토시작_버튼.Image = CType(resources.GetObject("오토시작_버튼.Image"), System.Drawing.Image)
        Me.오토시작_버튼.Location = New System.Drawing.Point(185, 5)
        Me.오토시작_버튼.Name = "오토시작_버튼"
        Me.오토시작_버튼.Size = New System.Drawing.Size(24, 24)
        Me.오토시작_버튼.TabIndex = 1
        Me.오토시작_버튼.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.툴팁.SetToolTip(Me.오토시작_버튼, "스크립트 실행/중지")
        '
        '타이머_라벨
        '
        Me.타이머_라벨.ForeColor = System.Drawing.Color.White
        Me.타이머_라벨.Location = New System.Drawing.Point(2, 19)
        Me.타이머_라벨.Name = "타이머_라벨"
        Me.타이머_라벨.Size = New System.Drawing.Size(58, 15)
        Me.타이머_라벨.TabIndex = 65
        Me.타이머_라벨.Text = "00:00:00"
        Me.타이머_라벨.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '채팅창_보기_버튼
        '
        Me.채팅창_보기_버튼.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.채팅창_보기_버튼.BackColor = System.Drawing.Color.Transparent
        Me.채팅창_보기_버튼.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.채팅창_보기_버튼.ForeColor = System.Drawing.Color.LightSkyBlue
        Me.채팅창_보기_버튼.Image = CType(resources.GetObject("채팅창_보기_버튼.Image"), System.Drawing.Image)
        Me.채팅창_보기_버튼.Location = New System.Drawing.Point(367, 6)
        Me.채팅창_보기_버튼.Name = "채팅창_보기_버튼"
        Me.채팅창_보기_버튼.Size = New System.Drawing.Size(22, 24)
        Me.채팅창_보기_버튼.TabIndex = 133
        Me.채팅창_보기_버튼.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.툴팁.SetToolTip(Me.채팅창_보기_버튼, "채팅창")
        '
        '셋팅_선택_이름
        '
        Me.셋팅_선택_이름.Font = New System.Drawing.Font("굴림", 8.0!)
        Me.셋팅_선택_이름.ForeColor = System.Drawing.Color.White
        Me.셋팅_선택_이름.Location = New System.Drawing.Point(97, 0)
        Me.셋팅_선택_이름.Name = "셋팅_선택_이름"
        Me.셋팅_선택_이름.Size = New System.Drawing.Size(80, 12)
        Me.셋팅_선택_이름.TabIndex = 134
        Me.셋팅_선택_이름.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LED_노_아이콘
        '
        Me.LED_노_아이콘.BackgroundImage = CType(resources.GetObject("LED_노_아이콘.BackgroundImage"), System.Drawing.Image)
        Me.LED_노_아이콘.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.LED_노_아이콘.Image = CType(resources.GetObject("LED_노_아이콘.Image"), System.Drawing.Image)
        Me.LED_노_아이콘.Location = New System.Drawing.Point(339, 73)
        Me.LED_노_아이콘.Name = "LED_노_아이콘"
        Me.LED_노_아이콘.Size = New System.Drawing.Size(12, 12)
        Me.LED_노_아이콘.TabIndex = 127
        Me.LED_노_아이콘.TabStop = False
        Me.LED_노_아이콘.Visible = False
        '
        'LED_적_아이콘
        '
        Me.LED_적_아이콘.BackgroundImage = CType(resources.GetObject("LED_적_아이콘.BackgroundImage"), System.Drawing.Image)
        Me.LED_적_아이콘.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.LED_적_아이콘.Image = CType(resources.GetObject("LED_적_아이콘.Image"), System.Drawing.Image)
        Me.LED_적_아이콘.Location = New System.Drawing.Point(387, 73)
        Me.LED_적_아이콘.Name = "LED_적_아이콘"
        Me.LED_적_아이콘.Size = New System.Drawing.Size(12, 12)
        Me.LED_적_아이콘.TabIndex = 126
        Me.LED_적_아이콘.TabStop = False
        Me.LED_적_아이콘.Visible = False
        '
        'LED_청_아이콘
        '
        Me.LED_청_아이콘.BackgroundImage = CType(resources.GetObject("LED_청_아이콘.BackgroundImage"), System.Drawing.Image)
        Me.LED_청_아이콘.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.LED_청_아이콘.Image = CType(resources.GetObject("LED_청_아이콘.Image"), System.Drawing.Image)
        Me.LED_청_아이콘.Location = New System.Drawing.Point(371, 73)
        Me.LED_청_아이콘.Name = "LED_청_아이콘"
        Me.LED_청_아이콘.Size = New System.Drawing.Size(12, 12)
        Me.LED_청_아이콘.TabIndex = 125
        Me.LED_청_아이콘.TabStop = False
        Me.LED_청_아이콘.Visible = False
        '
        'LED_녹_아이콘
        '
        Me.LED_녹_아이콘.BackgroundImage = CType(resources.GetObject("LED_녹_아이콘.BackgroundImage"), System.Drawing.Image)
        Me.LED_녹_아이콘.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.LED_녹_아이콘.Image = CType(resources.GetObject("LED_녹_아이콘.Image"), System.Drawing.Image)
        Me.LED_녹_아이콘.Location = New System.Drawing.Point(355, 73)
        Me.LED_녹_아이콘.Name = "LED_녹_아이콘"
        Me.LED_녹_아이콘.Size = New System.Drawing.Size(12, 12)
        Me.LED_녹_아이콘.TabIndex = 124
        Me.LED_녹_아이콘.TabStop = False
        Me.LED_녹_아이콘.Visible = False
        '
        '셋팅_선택_콤보
        '
        Me.셋팅_선택_콤보.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.셋팅_선택_콤보.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.셋팅_선택_콤보.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.셋팅_선택_콤보.FormattingEnabled = True
        Me.셋팅_선택_콤보.Location = New System.Drawing.Point(8, 7)
        Me.셋팅_선택_콤보.Name = "셋팅_선택_콤보"
        Me.셋팅_선택_콤보.Size = New System.Drawing.Size(109, 20)
        Me.셋팅_선택_콤보.TabIndex = 15
        '
        '셋팅_추가_버튼
        '
        Me.셋팅_추가_버튼.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.셋팅_추가_버튼.BackColor = System.Drawing.Color.Transparent
        Me.셋팅_추가_버튼.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.셋팅_추가_버튼.ForeColor = System.Drawing.Color.White
        Me.셋팅_추가_버튼.Image = CType(resources.GetObject("셋팅_추가_버튼.Image"), System.Drawing.Image)
        Me.셋팅_추가_버튼.Location = New System.Drawing.Point(124, 1)
        Me.셋팅_추가_버튼.Name = "셋팅_추가_버튼"
        Me.셋팅_추가_버튼.Size = New System.Drawing.Size(16, 16)
        Me.셋팅_추가_버튼.TabIndex = 16
        Me.셋팅_추가_버튼.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.툴팁.SetToolTip(Me.셋팅_추가_버튼, "설정값 추가")
        '
        '셋팅_저장_버튼
        '
        Me.셋팅_저장_버튼.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.셋팅_저장_버튼.BackColor = System.Drawing.Color.Transparent
        Me.셋팅_저장_버튼.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.셋팅_저장_버튼.ForeColor = System.Drawing.Color.RoyalBlue
        Me.셋팅_저장_버튼.Image = CType(resources.GetObject("셋팅_저장_버튼.Image"), System.Drawing.Image)
        Me.셋팅_저장_버튼.Location = New System.Drawing.Point(145, 5)
        Me.셋팅_저장_버튼.Name = "셋팅_저장_버튼"
        Me.셋팅_저장_버튼.Size = New System.Drawing.Size(24, 24)
        Me.셋팅_저장_버튼.TabIndex = 13
        Me.셋팅_저장_버튼.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.툴팁.SetToolTip(Me.셋팅_저장_버튼, "현재 설정값 저장")
        '
        '셋팅_취소_버튼
        '
        Me.셋팅_취소_버튼.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.셋팅_취소_버튼.BackColor = System.Drawing.Color.Transparent
        Me.셋팅_취소_버튼.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.셋팅_취소_버튼.ForeColor = System.Drawing.Color.SteelBlue
        Me.셋팅_취소_버튼.Image = CType(resources.GetObject("셋팅_취소_버튼.Image"), System.Drawing.Image)
        Me.셋팅_취소_버튼.Location = New System.Drawing.Point(124, 10)
        Me.셋팅_취소_버튼.Name = "셋팅_취소_버튼"
        Me.셋팅_취소_버튼.Size = New System.Drawing.Size(16, 16)
        Me.셋팅_취소_버튼.TabIndex = 14
        Me.셋팅_취소_버튼.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.툴팁.SetToolTip(Me.셋팅_취소_버튼, "취소")
        '
        '셋팅_삭제_버튼
        '
        Me.셋팅_삭제_버튼.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.셋팅_삭제_버튼.BackColor = System.Drawing.Color.Transparent
        Me.셋팅_삭제_버튼.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.셋팅_삭제_버튼.ForeColor = System.Drawing.Color.White
        Me.셋팅_삭제_버튼.Image = CType(resources.GetObject("셋팅_삭제_버튼.Image"), System.Drawing.Image)
        Me.셋팅_삭제_버튼.Location = New System.Drawing.Point(124, 17)
        Me.셋팅_삭제_버튼.Name = "셋팅_삭제_버튼"
        Me.셋팅_삭제_버튼.Size = New System.Drawing.Size(16, 16)
        Me.셋팅_삭제_버튼.TabIndex = 17
        Me.셋팅_삭제_버튼.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.툴팁.SetToolTip(Me.셋팅_삭제_버튼, "설정값 삭제")
        '
        '설정저장_패널
        '
        Me.설정저장_패널.BackColor = System.Drawing.Color.Transparent
        Me.설정저장_패널.Controls.Add(Me.셋팅_다중설정_버튼)
        Me.설정저장_패널.Controls.Add(Me.셋팅_저장_버튼)
        Me.설정저장_패널.Controls.Add(Me.셋팅_선택_콤보)
        Me.설정저장_패널.Controls.Add(Me.셋팅_추가_버튼)
        Me.설정저장_패널.Controls.Add(Me.셋팅_삭제_버튼)
        Me.설정저장_패널.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.설정저장_패널.Location = New System.Drawing.Point(31, 59)
        Me.설정저장_패널.Name = "설정저장_패널"
        Me.설정저장_패널.Size = New System.Drawing.Size(177, 33)
        Me.설정저장_패널.TabIndex = 19
        '
        '셋팅_다중설정_버튼
        '
        Me.셋팅_다중설정_버튼.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.셋팅_다중설정_버튼.BackColor = System.Drawing.Color.Transparent
        Me.셋팅_다중설정_버튼.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.셋팅_다중설정_버튼.ForeColor = System.Drawing.Color.RoyalBlue
        Me.셋팅_다중설정_버튼.Image = CType(resources.GetObject("셋팅_다중설정_버튼.Image"), System.Drawing.Image)
        Me.셋팅_다중설정_버튼.Location = New System.Drawing.Point(145, 5)
        Me.셋팅_다중설정_버튼.Name = "셋팅_다중설정_버튼"
        Me.셋팅_다중설정_버튼.Size = New System.Drawing.Size(26, 24)
        Me.셋팅_다중설정_버튼.TabIndex = 18
        Me.셋팅_다중설정_버튼.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.툴팁.SetToolTip(Me.셋팅_다중설정_버튼, "다중 설정하기")
        Me.셋팅_다중설정_버튼.Visible = False
        '
        '셋팅_추가_이름_라벨
        '
        Me.셋팅_추가_이름_라벨.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.셋팅_추가_이름_라벨.Location = New System.Drawing.Point(8, 6)
        Me.셋팅_추가_이름_라벨.Name = "셋팅_추가_이름_라벨"
        Me.셋팅_추가_이름_라벨.Size = New System.Drawing.Size(109, 21)
        Me.셋팅_추가_이름_라벨.TabIndex = 56
        Me.툴팁.SetToolTip(Me.셋팅_추가_이름_라벨, "설정값 이름")
        '
        '셋팅_확인_버튼
        '
        Me.셋팅_확인_버튼.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.셋팅_확인_버튼.BackColor = System.Drawing.Color.Transparent
        Me.셋팅_확인_버튼.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.셋팅_확인_버튼.ForeColor = System.Drawing.Color.SteelBlue
        Me.셋팅_확인_버튼.Image = CType(resources.GetObject("셋팅_확인_버튼.Image"), System.Drawing.Image)
        Me.셋팅_확인_버튼.Location = New System.Drawing.Point(148, 9)
        Me.셋팅_확인_버튼.Name = "셋팅_확인_버튼"
        Me.셋팅_확인_버튼.Size = New System.Drawing.Size(18, 18)
        Me.셋팅_확인_버튼.TabIndex = 57
        Me.셋팅_확인_버튼.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.툴팁.SetToolTip(Me.셋팅_확인_버튼, "확인")
        '
        '설정추가_패널
        '
        Me.설정추가_패널.BackColor = System.Drawing.Color.Transparent
        Me.설정추가_패널.Controls.Add(Me.셋팅_추가_이름_라벨)
        Me.설정추가_패널.Controls.Add(Me.셋팅_확인_버튼)
        Me.설정추가_패널.Controls.Add(Me.셋팅_취소_버튼)
        Me.설정추가_패널.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.설정추가_패널.Location = New System.Drawing.Point(31, 96)
        Me.설정추가_패널.Name = "설정추가_패널"
        Me.설정추가_패널.Size = New System.Drawing.Size(177, 33)
        Me.설정추가_패널.TabIndex = 58
        Me.설정추가_패널.Visible = False
        '
        '상황판_타이머
        '
        Me.상황판_타이머.Interval = 250
        '
        '메인_픽쳐박스
        '
        Me.메인_픽쳐박스.BackgroundImage = CType(resources.GetObject("메인_픽쳐박스.BackgroundImage"), System.Drawing.Image)
        Me.메인_픽쳐박스.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.메인_픽쳐박스.Image = CType(resources.GetObject("메인_픽쳐박스.Image"), System.Drawing.Image)
        Me.메인_픽쳐박스.InitialImage = Nothing
        Me.메인_픽쳐박스.Location = New System.Drawing.Point(9, 94)
        Me.메인_픽쳐박스.Name = "메인_픽쳐박스"
        Me.메인_픽쳐박스.Size = New System.Drawing.Size(245, 153)
        Me.메인_픽쳐박스.TabIndex = 59
        Me.메인_픽쳐박스.TabStop = False
        Me.메인_픽쳐박스.Visible = False
        '
        '컨트롤폼_패널
        '
        Me.컨트롤폼_패널.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.컨트롤폼_패널.Controls.Add(Me.오토시작_아이콘)
        Me.컨트롤폼_패널.Controls.Add(Me.오토일시정지_아이콘)
        Me.컨트롤폼_패널.Controls.Add(Me.메인_픽쳐박스)
        Me.컨트롤폼_패널.Controls.Add(Me.LED_노_아이콘)
        Me.컨트롤폼_패널.Controls.Add(Me.LED_적_아이콘)
        Me.컨트롤폼_패널.Controls.Add(Me.LED_녹_아이콘)
        Me.컨트롤폼_패널.Controls.Add(Me.LED_청_아이콘)
        Me.컨트롤폼_패널.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.컨트롤폼_패널.Location = New System.Drawing.Point(8, 44)
        Me.컨트롤폼_패널.Name = "컨트롤폼_패널"
        Me.컨트롤폼_패널.Size = New System.Drawing.Size(448, 261)
        Me.컨트롤폼_패널.TabIndex = 60
        '
        '오토시작_아이콘
        '
        Me.오토시작_아이콘.BackgroundImage = CType(resources.GetObject("오토시작_아이콘.BackgroundImage"), System.Drawing.Image)
        Me.오토시작_아이콘.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.오토시작_아이콘.Image = CType(resources.GetObject("오토시작_아이콘.Image"), System.Drawing.Image)
        Me.오토시작_아이콘.Location = New System.Drawing.Point(377, 40)
        Me.오토시작_아이콘.Name = "오토시작_아이콘"
        Me.오토시작_아이콘.Size = New System.Drawing.Size(21, 23)
        Me.오토시작_아이콘.TabIndex = 1
        Me.오토시작_아이콘.TabStop = False
        Me.오토시작_아이콘.Visible = False
        '
        '오토일시정지_아이콘
        '
        Me.오토일시정지_아이콘.BackgroundImage = CType(resources.GetObject("오토일시정지_아이콘.BackgroundImage"), System.Drawing.Image)
        Me.오토일시정지_아이콘.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.오토일시정지_아이콘.Image = CType(resources.GetObject("오토일시정지_아이콘.Image"), System.Drawing.Image)
        Me.오토일시정지_아이콘.Location = New System.Drawing.Point(377, 11)
        Me.오토일시정지_아이콘.Name = "오토일시정지_아이콘"
        Me.오토일시정지_아이콘.Size = New System.Drawing.Size(21, 23)
        Me.오토일시정지_아이콘.TabIndex = 0
        Me.오토일시정지_아이콘.TabStop = False
        Me.오토일시정지_아이콘.Visible = False
        '
        '탭_버튼2
        '
        Me.탭_버튼2.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.탭_버튼2.BackgroundImage = CType(resources.GetObject("탭_버튼2.BackgroundImage"), System.Drawing.Image)
        Me.탭_버튼2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.탭_버튼2.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.탭_버튼2.ErrorImage = CType(resources.GetObject("탭_버튼2.ErrorImage"), System.Drawing.Image)
        Me.탭_버튼2.Location = New System.Drawing.Point(2, 99)
        Me.탭_버튼2.Name = "탭_버튼2"
        Me.탭_버튼2.Size = New System.Drawing.Size(14, 14)
        Me.탭_버튼2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.탭_버튼2.TabIndex = 108
        Me.탭_버튼2.TabStop = False
        Me.탭_버튼2.Tag = "2"
        Me.탭_버튼2.Visible = False
        '
        '탭_버튼3
        '
        Me.탭_버튼3.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.탭_버튼3.BackgroundImage = CType(resources.GetObject("탭_버튼3.BackgroundImage"), System.Drawing.Image)
        Me.탭_버튼3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.탭_버튼3.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.탭_버튼3.ErrorImage = CType(resources.GetObject("탭_버튼3.ErrorImage"), System.Drawing.Image)
        Me.탭_버튼3.Location = New System.Drawing.Point(2, 116)
        Me.탭_버튼3.Name = "탭_버튼3"
        Me.탭_버튼3.Size = New System.Drawing.Size(14, 14)
        Me.탭_버튼3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.탭_버튼3.TabIndex = 109
        Me.탭_버튼3.TabStop = False
        Me.탭_버튼3.Tag = "3"
        Me.탭_버튼3.Visible = False
        '
        '탭_버튼1
        '
        Me.탭_버튼1.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.탭_버튼1.BackgroundImage = CType(resources.GetObject("탭_버튼1.BackgroundImage"), System.Drawing.Image)
        Me.탭_버튼1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.탭_버튼1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.탭_버튼1.ErrorImage = CType(resources.GetObject("탭_버튼1.ErrorImage"), System.Drawing.Image)
        Me.탭_버튼1.Location = New System.Drawing.Point(2, 82)
        Me.탭_버튼1.Name = "탭_버튼1"
        Me.탭_버튼1.Size = New System.Drawing.Size(14, 14)
        Me.탭_버튼1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.탭_버튼1.TabIndex = 107
        Me.탭_버튼1.TabStop = False
        Me.탭_버튼1.Tag = "1"
        Me.탭_버튼1.Visible = False
        '
        '탭_버튼0
        '
        Me.탭_버튼0.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.탭_버튼0.BackgroundImage = CType(resources.GetObject("탭_버튼0.BackgroundImage"), System.Drawing.Image)
        Me.탭_버튼0.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.탭_버튼0.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.탭_버튼0.ErrorImage = CType(resources.GetObject("탭_버튼0.ErrorImage"), System.Drawing.Image)
        Me.탭_버튼0.Location = New System.Drawing.Point(2, 65)
        Me.탭_버튼0.Name = "탭_버튼0"
        Me.탭_버튼0.Size = New System.Drawing.Size(14, 14)
        Me.탭_버튼0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.탭_버튼0.TabIndex = 106
        Me.탭_버튼0.TabStop = False
        Me.탭_버튼0.Tag = "0"
        Me.탭_버튼0.Visible = False
        '
        '셋팅_닫기_버튼
        '
        Me.셋팅_닫기_버튼.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.셋팅_닫기_버튼.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.셋팅_닫기_버튼.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.셋팅_닫기_버튼.ForeColor = System.Drawing.Color.SteelBlue
        Me.셋팅_닫기_버튼.Image = CType(resources.GetObject("셋팅_닫기_버튼.Image"), System.Drawing.Image)
        Me.셋팅_닫기_버튼.Location = New System.Drawing.Point(160, 6)
        Me.셋팅_닫기_버튼.Name = "셋팅_닫기_버튼"
        Me.셋팅_닫기_버튼.Size = New System.Drawing.Size(16, 16)
        Me.셋팅_닫기_버튼.TabIndex = 66
        Me.셋팅_닫기_버튼.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.툴팁.SetToolTip(Me.셋팅_닫기_버튼, "닫기")
        '
        '셋팅_업_버튼
        '
        Me.셋팅_업_버튼.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.셋팅_업_버튼.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.셋팅_업_버튼.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.셋팅_업_버튼.ForeColor = System.Drawing.Color.White
        Me.셋팅_업_버튼.Image = CType(resources.GetObject("셋팅_업_버튼.Image"), System.Drawing.Image)
        Me.셋팅_업_버튼.Location = New System.Drawing.Point(160, 47)
        Me.셋팅_업_버튼.Name = "셋팅_업_버튼"
        Me.셋팅_업_버튼.Size = New System.Drawing.Size(17, 17)
        Me.셋팅_업_버튼.TabIndex = 64
        Me.셋팅_업_버튼.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.툴팁.SetToolTip(Me.셋팅_업_버튼, "위로")
        '
        '셋팅_다운_버튼
        '
        Me.셋팅_다운_버튼.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.셋팅_다운_버튼.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.셋팅_다운_버튼.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.셋팅_다운_버튼.ForeColor = System.Drawing.Color.White
        Me.셋팅_다운_버튼.Image = CType(resources.GetObject("셋팅_다운_버튼.Image"), System.Drawing.Image)
        Me.셋팅_다운_버튼.Location = New System.Drawing.Point(160, 69)
        Me.셋팅_다운_버튼.Name = "셋팅_다운_버튼"
        Me.셋팅_다운_버튼.Size = New System.Drawing.Size(17, 17)
        Me.셋팅_다운_버튼.TabIndex = 65
        Me.셋팅_다운_버튼.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.툴팁.SetToolTip(Me.셋팅_다운_버튼, "아래로")
        '
        '스피드이미지
        '
        Me.스피드이미지.ImageStream = CType(resources.GetObject("스피드이미지.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.스피드이미지.TransparentColor = System.Drawing.Color.Transparent
        Me.스피드이미지.Images.SetKeyName(0, "SPEED_100.png")
        Me.스피드이미지.Images.SetKeyName(1, "SPEED_90.png")
        Me.스피드이미지.Images.SetKeyName(2, "SPEED_80.png")
        Me.스피드이미지.Images.SetKeyName(3, "SPEED_70.png")
        Me.스피드이미지.Images.SetKeyName(4, "SPEED_60.png")
        '
        '추가인식률이미지
        '
        Me.추가인식률이미지.ImageStream = CType(resources.GetObject("추가인식률이미지.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.추가인식률이미지.TransparentColor = System.Drawing.Color.Transparent
        Me.추가인식률이미지.Images.SetKeyName(0, "신호등0.png")
        Me.추가인식률이미지.Images.SetKeyName(1, "신호등1.png")
        Me.추가인식률이미지.Images.SetKeyName(2, "신호등2.png")
        Me.추가인식률이미지.Images.SetKeyName(3, "신호등3.png")
        Me.추가인식률이미지.Images.SetKeyName(4, "신호등4.png")
        Me.추가인식률이미지.Images.SetKeyName(5, "신호등5.png")
        '
        '탭_버튼4
        '
        Me.탭_버튼4.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.탭_버튼4.BackgroundImage = CType(resources.GetObject("탭_버튼4.BackgroundImage"), System.Drawing.Image)
        Me.탭_버튼4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.탭_버튼4.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.탭_버튼4.ErrorImage = CType(resources.GetObject("탭_버튼4.ErrorImage"), System.Drawing.Image)
        Me.탭_버튼4.Location = New System.Drawing.Point(2, 133)
        Me.탭_버튼4.Name = "탭_버튼4"
        Me.탭_버튼4.Size = New System.Drawing.Size(14, 14)
        Me.탭_버튼4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.탭_버튼4.TabIndex = 110
        Me.탭_버튼4.TabStop = False
        Me.탭_버튼4.Tag = "4"
        Me.탭_버튼4.Visible = False
        '
        '탭_버튼5
        '
        Me.탭_버튼5.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.탭_버튼5.BackgroundImage = CType(resources.GetObject("탭_버튼5.BackgroundImage"), System.Drawing.Image)
        Me.탭_버튼5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.탭_버튼5.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.탭_버튼5.ErrorImage = CType(resources.GetObject("탭_버튼5.ErrorImage"), System.Drawing.Image)
        Me.탭_버튼5.Location = New System.Drawing.Point(2, 150)
        Me.탭_버튼5.Name = "탭_버튼5"
        Me.탭_버튼5.Size = New System.Drawing.Size(14, 14)
        Me.탭_버튼5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.탭_버튼5.TabIndex = 111
        Me.탭_버튼5.TabStop = False
        Me.탭_버튼5.Tag = "5"
        Me.탭_버튼5.Visible = False
        '
        '색상변환이미지
        '
        Me.색상변환이미지.ImageStream = CType(resources.GetObject("색상변환이미지.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.색상변환이미지.TransparentColor = System.Drawing.Color.Transparent
        Me.색상변환이미지.Images.SetKeyName(0, "RGB2RGB.png")
        Me.색상변환이미지.Images.SetKeyName(1, "RGB2BGR.png")
        '
        '탭_버튼6
        '
        Me.탭_버튼6.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.탭_버튼6.BackgroundImage = CType(resources.GetObject("탭_버튼6.BackgroundImage"), System.Drawing.Image)
        Me.탭_버튼6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.탭_버튼6.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.탭_버튼6.ErrorImage = CType(resources.GetObject("탭_버튼6.ErrorImage"), System.Drawing.Image)
        Me.탭_버튼6.Location = New System.Drawing.Point(2, 167)
        Me.탭_버튼6.Name = "탭_버튼6"
        Me.탭_버튼6.Size = New System.Drawing.Size(14, 14)
        Me.탭_버튼6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.탭_버튼6.TabIndex = 128
        Me.탭_버튼6.TabStop = False
        Me.탭_버튼6.Tag = "6"
        Me.탭_버튼6.Visible = False
        '
        '탭_버튼7
        '
        Me.탭_버튼7.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.탭_버튼7.BackgroundImage = CType(resources.GetObject("탭_버튼7.BackgroundImage"), System.Drawing.Image)
        Me.탭_버튼7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.탭_버튼7.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.탭_버튼7.ErrorImage = CType(resources.GetObject("탭_버튼7.ErrorImage"), System.Drawing.Image)
        Me.탭_버튼7.Location = New System.Drawing.Point(2, 184)
        Me.탭_버튼7.Name = "탭_버튼7"
        Me.탭_버튼7.Size = New System.Drawing.Size(14, 14)
        Me.탭_버튼7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.탭_버튼7.TabIndex = 129
        Me.탭_버튼7.TabStop = False
        Me.탭_버튼7.Tag = "7"
        Me.탭_버튼7.Visible = False
        '
        '탭_버튼10
        '
        Me.탭_버튼10.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.탭_버튼10.BackgroundImage = CType(resources.GetObject("탭_버튼10.BackgroundImage"), System.Drawing.Image)
        Me.탭_버튼10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.탭_버튼10.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.탭_버튼10.ErrorImage = CType(resources.GetObject("탭_버튼10.ErrorImage"), System.Drawing.Image)
        Me.탭_버튼10.Location = New System.Drawing.Point(2, 235)
        Me.탭_버튼10.Name = "탭_버튼10"
        Me.탭_버튼10.Size = New System.Drawing.Size(14, 14)
        Me.탭_버튼10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.탭_버튼10.TabIndex = 132
        Me.탭_버튼10.TabStop = False
        Me.탭_버튼10.Tag = "10"
        Me.탭_버튼10.Visible = False
        '
        '탭_버튼8
        '
        Me.탭_버튼8.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.탭_버튼8.BackgroundImage = CType(resources.GetObject("탭_버튼8.BackgroundImage"), System.Drawing.Image)
        Me.탭_버튼8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.탭_버튼8.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.탭_버튼8.ErrorImage = CType(resources.GetObject("탭_버튼8.ErrorImage"), System.Drawing.Image)
        Me.탭_버튼8.Location = New System.Drawing.Point(2, 201)
        Me.탭_버튼8.Name = "탭_버튼8"
        Me.탭_버튼8.Size = New System.Drawing.Size(14, 14)
        Me.탭_버튼8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.탭_버튼8.TabIndex = 130
        Me.탭_버튼8.TabStop = False
        Me.탭_버튼8.Tag = "8"
        Me.탭_버튼8.Visible = False
        '
        '탭_버튼11
        '
        Me.탭_버튼11.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.탭_버튼11.BackgroundImage = CType(resources.GetObject("탭_버튼11.BackgroundImage"), System.Drawing.Image)
        Me.탭_버튼11.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.탭_버튼11.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.탭_버튼11.ErrorImage = CType(resources.GetObject("탭_버튼11.ErrorImage"), System.Drawing.Image)
        Me.탭_버튼11.Location = New System.Drawing.Point(2, 252)
        Me.탭_버튼11.Name = "탭_버튼11"
        Me.탭_버튼11.Size = New System.Drawing.Size(14, 14)
        Me.탭_버튼11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.탭_버튼11.TabIndex = 133
        Me.탭_버튼11.TabStop = False
        Me.탭_버튼11.Tag = "11"
        Me.탭_버튼11.Visible = False
        '
        '탭_버튼9
        '
        Me.탭_버튼9.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.탭_버튼9.BackgroundImage = CType(resources.GetObject("탭_버튼9.BackgroundImage"), System.Drawing.Image)
        Me.탭_버튼9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.탭_버튼9.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.탭_버튼9.ErrorImage = CType(resources.GetObject("탭_버튼9.ErrorImage"), System.Drawing.Image)
        Me.탭_버튼9.Location = New System.Drawing.Point(2, 218)
        Me.탭_버튼9.Name = "탭_버튼9"
        Me.탭_버튼9.Size = New System.Drawing.Size(14, 14)
        Me.탭_버튼9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.탭_버튼9.TabIndex = 131
        Me.탭_버튼9.TabStop = False
        Me.탭_버튼9.Tag = "9"
        Me.탭_버튼9.Visible = False
        '
        '설정다중_패널
        '
        Me.설정다중_패널.BackColor = System.Drawing.Color.Transparent
        Me.설정다중_패널.Controls.Add(Me.셋팅_닫기_버튼)
        Me.설정다중_패널.Controls.Add(Me.셋팅_업_버튼)
        Me.설정다중_패널.Controls.Add(Me.셋팅_다운_버튼)
        Me.설정다중_패널.Controls.Add(Me.셋팅_선택_리스트뷰)
        Me.설정다중_패널.Controls.Add(Me.PictureBox4)
        Me.설정다중_패널.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.설정다중_패널.Location = New System.Drawing.Point(134, 131)
        Me.설정다중_패널.Name = "설정다중_패널"
        Me.설정다중_패널.Size = New System.Drawing.Size(179, 120)
        Me.설정다중_패널.TabIndex = 128
        Me.설정다중_패널.Visible = False
        '
        '셋팅_선택_리스트뷰
        '
        Me.셋팅_선택_리스트뷰.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.셋팅_선택_리스트뷰.CheckBoxes = True
        Me.셋팅_선택_리스트뷰.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.NO, Me.LNAME})
        Me.셋팅_선택_리스트뷰.FullRowSelect = True
        Me.셋팅_선택_리스트뷰.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.셋팅_선택_리스트뷰.Location = New System.Drawing.Point(3, 2)
        Me.셋팅_선택_리스트뷰.MultiSelect = False
        Me.셋팅_선택_리스트뷰.Name = "셋팅_선택_리스트뷰"
        Me.셋팅_선택_리스트뷰.ShowGroups = False
        Me.셋팅_선택_리스트뷰.Size = New System.Drawing.Size(153, 115)
        Me.셋팅_선택_리스트뷰.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.셋팅_선택_리스트뷰.TabIndex = 67
        Me.셋팅_선택_리스트뷰.TabStop = False
        Me.셋팅_선택_리스트뷰.UseCompatibleStateImageBehavior = False
        Me.셋팅_선택_리스트뷰.View = System.Windows.Forms.View.Details
        '
        'NO
        '
        Me.NO.Text = ""
        Me.NO.Width = 20
        '
        'LNAME
        '
        Me.LNAME.Text = ""
        Me.LNAME.Width = 132
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PictureBox4.Location = New System.Drawing.Point(-3, -2)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(190, 128)
        Me.PictureBox4.TabIndex = 68
        Me.PictureBox4.TabStop = False
        '
        '플레이어_제어_폼
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Black
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(464, 313)
        Me.Controls.Add(Me.설정다중_패널)
        Me.Controls.Add(Me.탭_버튼10)
        Me.Controls.Add(Me.탭_버튼6)
        Me.Controls.Add(Me.탭_버튼4)
        Me.Controls.Add(Me.탭_버튼8)
        Me.Controls.Add(Me.탭_버튼7)
        Me.Controls.Add(Me.탭_버튼11)
        Me.Controls.Add(Me.탭_버튼5)
        Me.Controls.Add(Me.탭_버튼2)
        Me.Controls.Add(Me.탭_버튼9)
        Me.Controls.Add(Me.설정추가_패널)
        Me.Controls.Add(Me.탭_버튼3)
        Me.Controls.Add(Me.설정저장_패널)
        Me.Controls.Add(Me.탭_버튼1)
        Me.Controls.Add(Me.제어컨트롤_패널)
        Me.Controls.Add(Me.탭_버튼0)
        Me.Controls.Add(Me.컨트롤폼_패널)
        Me.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "플레이어_제어_폼"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "제어_폼"
        Me.TransparencyKey = System.Drawing.Color.Black
        Me.제어컨트롤_패널.ResumeLayout(False)
        Me.제어컨트롤_패널.PerformLayout()
        CType(Me.인식률_버튼, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.인식률_업_버튼, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.인식률_다운_버튼, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.스피드_업_버튼, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.스피드_다운_버튼, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.스피드_버튼, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LED_노, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LED_적, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LED_청, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LED_녹, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LED_노_아이콘, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LED_적_아이콘, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LED_청_아이콘, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LED_녹_아이콘, System.ComponentModel.ISupportInitialize).EndInit()
        Me.설정저장_패널.ResumeLayout(False)
        Me.설정추가_패널.ResumeLayout(False)
        Me.설정추가_패널.PerformLayout()
        CType(Me.메인_픽쳐박스, System.ComponentModel.ISupportInitialize).EndInit()
        Me.컨트롤폼_패널.ResumeLayout(False)
        CType(Me.오토시작_아이콘, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.오토일시정지_아이콘, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.탭_버튼2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.탭_버튼3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.탭_버튼1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.탭_버튼0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.탭_버튼4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.탭_버튼5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.탭_버튼6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.탭_버튼7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.탭_버튼10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.탭_버튼8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.탭_버튼11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.탭_버튼9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.설정다중_패널.ResumeLayout(False)
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
