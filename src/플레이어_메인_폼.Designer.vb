<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 플레이어_메인_폼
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(플레이어_메인_폼))
        Me.작업창_종료_버튼 = New System.Windows.Forms.Label()
        Me.접속폼_패널 = New System.Windows.Forms.Panel()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.제어폼_패널 = New System.Windows.Forms.Panel()
        Me.브라우저1 = New System.Windows.Forms.WebBrowser()
        Me.키코드_리스트 = New System.Windows.Forms.ListBox()
        Me.플레이어_폼_배경색_바탕 = New System.Windows.Forms.PictureBox()
        Me.좌표변수박스_창닫기_버튼 = New System.Windows.Forms.Label()
        Me.상황_라벨 = New System.Windows.Forms.Label()
        Me.작업창_확대축소_버튼 = New System.Windows.Forms.Label()
        Me.플레이어_메인폼_타이틀바 = New System.Windows.Forms.PictureBox()
        Me.메인_타이틀 = New System.Windows.Forms.Label()
        Me.메인타이머 = New System.Windows.Forms.Timer(Me.components)
        Me.작업창_최소화_버튼 = New System.Windows.Forms.Label()
        Me.플레이어_트레이 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.트레이메뉴 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.트레이메뉴_보이기 = New System.Windows.Forms.ToolStripMenuItem()
        Me.기본이미지 = New System.Windows.Forms.PictureBox()
        Me.경고문보기 = New System.Windows.Forms.PictureBox()
        Me.접속폼_패널.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.제어폼_패널.SuspendLayout()
        CType(Me.플레이어_폼_배경색_바탕, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.플레이어_메인폼_타이틀바, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.트레이메뉴.SuspendLayout()
        CType(Me.기본이미지, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.경고문보기, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        '작업창_종료_버튼
        '
        Me.작업창_종료_버튼.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.작업창_종료_버튼.BackColor = System.Drawing.Color.LightSlateGray
        Me.작업창_종료_버튼.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.작업창_종료_버튼.Font = New System.Drawing.Font("굴림", 9.0!)
        Me.작업창_종료_버튼.ForeColor = System.Drawing.Color.DarkOrange
        Me.작업창_종료_버튼.Image = CType(resources.GetObject("작업창_종료_버튼.Image"), System.Drawing.Image)
        Me.작업창_종료_버튼.Location = New System.Drawing.Point(394, 4)
        Me.작업창_종료_버튼.Name = "작업창_종료_버튼"
        Me.작업창_종료_버튼.Size = New System.Drawing.Size(19, 20)
        Me.작업창_종료_버튼.TabIndex = 10
        Me.작업창_종료_버튼.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.작업창_종료_버튼.Visible = False
        '
        '접속폼_패널
        '
        Me.접속폼_패널.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.접속폼_패널.BackColor = System.Drawing.Color.SlateGray
        Me.접속폼_패널.Controls.Add(Me.PictureBox4)
        Me.접속폼_패널.Controls.Add(Me.PictureBox3)
        Me.접속폼_패널.Controls.Add(Me.PictureBox2)
        Me.접속폼_패널.Controls.Add(Me.PictureBox1)
        Me.접속폼_패널.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.접속폼_패널.Location = New System.Drawing.Point(70, 153)
        Me.접속폼_패널.Name = "접속폼_패널"
        Me.접속폼_패널.Size = New System.Drawing.Size(340, 118)
        Me.접속폼_패널.TabIndex = 14
        Me.접속폼_패널.Visible = False
        '
        'PictureBox4
        '
        Me.PictureBox4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PictureBox4.Location = New System.Drawing.Point(339, -8)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(10, 124)
        Me.PictureBox4.TabIndex = 3
        Me.PictureBox4.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PictureBox3.Location = New System.Drawing.Point(-9, -4)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(10, 124)
        Me.PictureBox3.TabIndex = 2
        Me.PictureBox3.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PictureBox2.Location = New System.Drawing.Point(-3, 117)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(346, 5)
        Me.PictureBox2.TabIndex = 1
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PictureBox1.Location = New System.Drawing.Point(-2, -4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(346, 5)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        '제어폼_패널
        '
        Me.제어폼_패널.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.제어폼_패널.Controls.Add(Me.브라우저1)
        Me.제어폼_패널.Controls.Add(Me.키코드_리스트)
        Me.제어폼_패널.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.제어폼_패널.Location = New System.Drawing.Point(9, 31)
        Me.제어폼_패널.Name = "제어폼_패널"
        Me.제어폼_패널.Size = New System.Drawing.Size(468, 285)
        Me.제어폼_패널.TabIndex = 15
        Me.제어폼_패널.Visible = False
        '
        '브라우저1
        '
        Me.브라우저1.Location = New System.Drawing.Point(150, 18)
        Me.브라우저1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.브라우저1.Name = "브라우저1"
        Me.브라우저1.ScriptErrorsSuppressed = True
        Me.브라우저1.ScrollBarsEnabled = False
        Me.브라우저1.Size = New System.Drawing.Size(55, 49)
        Me.브라우저1.TabIndex = 62
        Me.브라우저1.Visible = False
        '
        '키코드_리스트
        '
        Me.키코드_리스트.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.키코드_리스트.FormattingEnabled = True
        Me.키코드_리스트.ItemHeight = 12
        Me.키코드_리스트.Items.AddRange(New Object() {"SOFT_LEFT", "SOFT_RIGHT", "HOME", "BACK", "CALL", "ENDCALL", "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "STAR", "POUND", "DPAD_UP", "DPAD_DOWN", "DPAD_LEFT", "DPAD_RIGHT", "DPAD_CENTER", "VOLUME_UP", "VOLUME_DOWN", "POWER", "CAMERA", "CLEAR", "A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z", "COMMA", "PERIOD", "ALT_LEFT", "ALT_RIGHT", "SHIFT_LEFT", "SHIFT_RIGHT", "TAB", "SPACE", "SYM", "EXPLORER", "ENVELOPE", "ENTER", "DEL", "GRAVE", "MINUS", "EQUALS", "LEFT_BRACKET", "RIGHT_BRACKET", "BACKSLASH", "SEMICOLON", "APOSTROPHE", "SLASH", "AT", "NUM", "HEADSETHOOK", "FOCUS", "PLUS", "MENU", "NOTIFICATION", "SEARCH", "MEDIA_PLAY_PAUSE", "MEDIA_STOP", "MEDIA_NEXT", "MEDIA_PREVIOUS", "MEDIA_REWIND", "MEDIA_FAST_FORWARD", "MUTE", "PAGE_UP", "PAGE_DOWN", "PICTSYMBOLS", "MOVE_HOME", "MOVE_END"})
        Me.키코드_리스트.Location = New System.Drawing.Point(15, 12)
        Me.키코드_리스트.Name = "키코드_리스트"
        Me.키코드_리스트.Size = New System.Drawing.Size(112, 124)
        Me.키코드_리스트.TabIndex = 61
        Me.키코드_리스트.Visible = False
        '
        '플레이어_폼_배경색_바탕
        '
        Me.플레이어_폼_배경색_바탕.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.플레이어_폼_배경색_바탕.BackColor = System.Drawing.Color.White
        Me.플레이어_폼_배경색_바탕.BackgroundImage = CType(resources.GetObject("플레이어_폼_배경색_바탕.BackgroundImage"), System.Drawing.Image)
        Me.플레이어_폼_배경색_바탕.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.플레이어_폼_배경색_바탕.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.플레이어_폼_배경색_바탕.Enabled = False
        Me.플레이어_폼_배경색_바탕.Location = New System.Drawing.Point(2, 2)
        Me.플레이어_폼_배경색_바탕.Name = "플레이어_폼_배경색_바탕"
        Me.플레이어_폼_배경색_바탕.Size = New System.Drawing.Size(482, 320)
        Me.플레이어_폼_배경색_바탕.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.플레이어_폼_배경색_바탕.TabIndex = 79
        Me.플레이어_폼_배경색_바탕.TabStop = False
        '
        '좌표변수박스_창닫기_버튼
        '
        Me.좌표변수박스_창닫기_버튼.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.좌표변수박스_창닫기_버튼.BackColor = System.Drawing.Color.LightSlateGray
        Me.좌표변수박스_창닫기_버튼.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.좌표변수박스_창닫기_버튼.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.좌표변수박스_창닫기_버튼.ForeColor = System.Drawing.Color.LightSlateGray
        Me.좌표변수박스_창닫기_버튼.Image = CType(resources.GetObject("좌표변수박스_창닫기_버튼.Image"), System.Drawing.Image)
        Me.좌표변수박스_창닫기_버튼.Location = New System.Drawing.Point(464, 6)
        Me.좌표변수박스_창닫기_버튼.Name = "좌표변수박스_창닫기_버튼"
        Me.좌표변수박스_창닫기_버튼.Size = New System.Drawing.Size(16, 16)
        Me.좌표변수박스_창닫기_버튼.TabIndex = 80
        Me.좌표변수박스_창닫기_버튼.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '상황_라벨
        '
        Me.상황_라벨.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.상황_라벨.BackColor = System.Drawing.Color.LightSlateGray
        Me.상황_라벨.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.상황_라벨.Enabled = False
        Me.상황_라벨.Font = New System.Drawing.Font("돋움", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.상황_라벨.ForeColor = System.Drawing.Color.Black
        Me.상황_라벨.Location = New System.Drawing.Point(227, 7)
        Me.상황_라벨.Name = "상황_라벨"
        Me.상황_라벨.Size = New System.Drawing.Size(161, 15)
        Me.상황_라벨.TabIndex = 18
        Me.상황_라벨.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '작업창_확대축소_버튼
        '
        Me.작업창_확대축소_버튼.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.작업창_확대축소_버튼.BackColor = System.Drawing.Color.LightSlateGray
        Me.작업창_확대축소_버튼.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.작업창_확대축소_버튼.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.작업창_확대축소_버튼.ForeColor = System.Drawing.Color.White
        Me.작업창_확대축소_버튼.Image = CType(resources.GetObject("작업창_확대축소_버튼.Image"), System.Drawing.Image)
        Me.작업창_확대축소_버튼.Location = New System.Drawing.Point(442, 6)
        Me.작업창_확대축소_버튼.Name = "작업창_확대축소_버튼"
        Me.작업창_확대축소_버튼.Size = New System.Drawing.Size(16, 14)
        Me.작업창_확대축소_버튼.TabIndex = 112
        Me.작업창_확대축소_버튼.Text = "-"
        Me.작업창_확대축소_버튼.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.작업창_확대축소_버튼.Visible = False
        '
        '플레이어_메인폼_타이틀바
        '
        Me.플레이어_메인폼_타이틀바.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.플레이어_메인폼_타이틀바.BackColor = System.Drawing.Color.LightSlateGray
        Me.플레이어_메인폼_타이틀바.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.플레이어_메인폼_타이틀바.Enabled = False
        Me.플레이어_메인폼_타이틀바.Location = New System.Drawing.Point(2, 2)
        Me.플레이어_메인폼_타이틀바.Name = "플레이어_메인폼_타이틀바"
        Me.플레이어_메인폼_타이틀바.Size = New System.Drawing.Size(482, 22)
        Me.플레이어_메인폼_타이틀바.TabIndex = 113
        Me.플레이어_메인폼_타이틀바.TabStop = False
        '
        '메인_타이틀
        '
        Me.메인_타이틀.AutoSize = True
        Me.메인_타이틀.BackColor = System.Drawing.Color.LightSlateGray
        Me.메인_타이틀.Enabled = False
        Me.메인_타이틀.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.메인_타이틀.ForeColor = System.Drawing.Color.Black
        Me.메인_타이틀.Location = New System.Drawing.Point(8, 6)
        Me.메인_타이틀.Name = "메인_타이틀"
        Me.메인_타이틀.Size = New System.Drawing.Size(0, 13)
        Me.메인_타이틀.TabIndex = 114
        Me.메인_타이틀.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '메인타이머
        '
        Me.메인타이머.Enabled = True
        '
        '작업창_최소화_버튼
        '
        Me.작업창_최소화_버튼.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.작업창_최소화_버튼.BackColor = System.Drawing.Color.LightSlateGray
        Me.작업창_최소화_버튼.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.작업창_최소화_버튼.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.작업창_최소화_버튼.ForeColor = System.Drawing.Color.White
        Me.작업창_최소화_버튼.Image = CType(resources.GetObject("작업창_최소화_버튼.Image"), System.Drawing.Image)
        Me.작업창_최소화_버튼.Location = New System.Drawing.Point(419, 6)
        Me.작업창_최소화_버튼.Name = "작업창_최소화_버튼"
        Me.작업창_최소화_버튼.Size = New System.Drawing.Size(16, 14)
        Me.작업창_최소화_버튼.TabIndex = 115
        Me.작업창_최소화_버튼.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.작업창_최소화_버튼.Visible = False
        '
        '플레이어_트레이
        '
        Me.플레이어_트레이.ContextMenuStrip = Me.트레이메뉴
        Me.플레이어_트레이.Icon = CType(resources.GetObject("플레이어_트레이.Icon"), System.Drawing.Icon)
        Me.플레이어_트레이.Text = "sysanex"
        Me.플레이어_트레이.Visible = True
        '
        '트레이메뉴
        '
        Me.트레이메뉴.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.트레이메뉴_보이기})
        Me.트레이메뉴.Name = "트레이메뉴"
        Me.트레이메뉴.Size = New System.Drawing.Size(111, 26)
        '
        '트레이메뉴_보이기
        '
        Me.트레이메뉴_보이기.Name = "트레이메뉴_보이기"
        Me.트레이메뉴_보이기.Size = New System.Drawing.Size(110, 22)
        Me.트레이메뉴_보이기.Text = "보이기"
        '
        '기본이미지
        '
        Me.기본이미지.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.기본이미지.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.기본이미지.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.기본이미지.Image = CType(resources.GetObject("기본이미지.Image"), System.Drawing.Image)
        Me.기본이미지.Location = New System.Drawing.Point(2, 221)
        Me.기본이미지.Name = "기본이미지"
        Me.기본이미지.Size = New System.Drawing.Size(83, 70)
        Me.기본이미지.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.기본이미지.TabIndex = 62
        Me.기본이미지.TabStop = False
        '
        '경고문보기
        '
        Me.경고문보기.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.경고문보기.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.경고문보기.Image = CType(resources.GetObject("경고문보기.Image"), System.Drawing.Image)
        Me.경고문보기.Location = New System.Drawing.Point(424, 33)
        Me.경고문보기.Name = "경고문보기"
        Me.경고문보기.Size = New System.Drawing.Size(50, 22)
        Me.경고문보기.TabIndex = 62
        Me.경고문보기.TabStop = False
        '
        '플레이어_메인_폼
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(75, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(486, 324)
        Me.Controls.Add(Me.기본이미지)
        Me.Controls.Add(Me.작업창_최소화_버튼)
        Me.Controls.Add(Me.메인_타이틀)
        Me.Controls.Add(Me.작업창_확대축소_버튼)
        Me.Controls.Add(Me.상황_라벨)
        Me.Controls.Add(Me.작업창_종료_버튼)
        Me.Controls.Add(Me.좌표변수박스_창닫기_버튼)
        Me.Controls.Add(Me.접속폼_패널)
        Me.Controls.Add(Me.플레이어_메인폼_타이틀바)
        Me.Controls.Add(Me.제어폼_패널)
        Me.Controls.Add(Me.경고문보기)
        Me.Controls.Add(Me.플레이어_폼_배경색_바탕)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(1600, 800)
        Me.Name = "플레이어_메인_폼"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "For sysanex"
        Me.접속폼_패널.ResumeLayout(False)
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.제어폼_패널.ResumeLayout(False)
        CType(Me.플레이어_폼_배경색_바탕, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.플레이어_메인폼_타이틀바, System.ComponentModel.ISupportInitialize).EndInit()
        Me.트레이메뉴.ResumeLayout(False)
        CType(Me.기본이미지, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.경고문보기, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents 작업창_종료_버튼 As System.Windows.Forms.Label
    Friend WithEvents 접속폼_패널 As System.Windows.Forms.Panel
    Friend WithEvents 제어폼_패널 As System.Windows.Forms.Panel
    Friend WithEvents 플레이어_폼_배경색_바탕 As System.Windows.Forms.PictureBox
    Friend WithEvents 좌표변수박스_창닫기_버튼 As System.Windows.Forms.Label
    Friend WithEvents 상황_라벨 As System.Windows.Forms.Label
    Friend WithEvents 작업창_확대축소_버튼 As System.Windows.Forms.Label
    Friend WithEvents 플레이어_메인폼_타이틀바 As System.Windows.Forms.PictureBox
    Friend WithEvents 메인_타이틀 As System.Windows.Forms.Label
    Friend WithEvents 메인타이머 As System.Windows.Forms.Timer
    Friend WithEvents 작업창_최소화_버튼 As System.Windows.Forms.Label
    Friend WithEvents 플레이어_트레이 As System.Windows.Forms.NotifyIcon
    Friend WithEvents 트레이메뉴 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 트레이메뉴_보이기 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 키코드_리스트 As System.Windows.Forms.ListBox
    Friend WithEvents 기본이미지 As System.Windows.Forms.PictureBox
    Friend WithEvents 경고문보기 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents 브라우저1 As System.Windows.Forms.WebBrowser
End Class
