<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 플레이어_접속_폼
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(플레이어_접속_폼))
        Me.메세지_패널 = New System.Windows.Forms.Panel()
        Me.메세지_캔슬_버튼 = New System.Windows.Forms.Label()
        Me.메세지_오케이_버튼 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.메세지_타이틀_라벨 = New System.Windows.Forms.Label()
        Me.접속_패널 = New System.Windows.Forms.Panel()
        Me.기본폰포트_버튼 = New System.Windows.Forms.Label()
        Me.기본폰연결_라벨 = New System.Windows.Forms.Label()
        Me.WIFI연결_라벨 = New System.Windows.Forms.Label()
        Me.USB연결_라벨 = New System.Windows.Forms.Label()
        Me.스크립트이름_콤보 = New System.Windows.Forms.ComboBox()
        Me.기본폰리셋_라벨 = New System.Windows.Forms.Label()
        Me.와이파이주소_라벨 = New System.Windows.Forms.TextBox()
        Me.디바이스_리스트_뷰 = New System.Windows.Forms.DataGridView()
        Me.COL_IP_PORT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.COL_NAME = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.접속용_백그라운드 = New System.ComponentModel.BackgroundWorker()
        Me.툴팁 = New System.Windows.Forms.ToolTip(Me.components)
        Me.스크립트재검색_라벨 = New System.Windows.Forms.Label()
        Me.메세지_패널.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.접속_패널.SuspendLayout()
        CType(Me.디바이스_리스트_뷰, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        '메세지_패널
        '
        Me.메세지_패널.BackColor = System.Drawing.Color.WhiteSmoke
        Me.메세지_패널.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.메세지_패널.Controls.Add(Me.메세지_캔슬_버튼)
        Me.메세지_패널.Controls.Add(Me.메세지_오케이_버튼)
        Me.메세지_패널.Controls.Add(Me.Panel1)
        Me.메세지_패널.Location = New System.Drawing.Point(3, 124)
        Me.메세지_패널.Name = "메세지_패널"
        Me.메세지_패널.Size = New System.Drawing.Size(334, 114)
        Me.메세지_패널.TabIndex = 17
        Me.메세지_패널.Visible = False
        '
        '메세지_캔슬_버튼
        '
        Me.메세지_캔슬_버튼.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.메세지_캔슬_버튼.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.메세지_캔슬_버튼.ForeColor = System.Drawing.Color.White
        Me.메세지_캔슬_버튼.Location = New System.Drawing.Point(204, 54)
        Me.메세지_캔슬_버튼.Name = "메세지_캔슬_버튼"
        Me.메세지_캔슬_버튼.Size = New System.Drawing.Size(91, 36)
        Me.메세지_캔슬_버튼.TabIndex = 12
        Me.메세지_캔슬_버튼.Text = "취소"
        Me.메세지_캔슬_버튼.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '메세지_오케이_버튼
        '
        Me.메세지_오케이_버튼.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.메세지_오케이_버튼.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.메세지_오케이_버튼.ForeColor = System.Drawing.Color.White
        Me.메세지_오케이_버튼.Location = New System.Drawing.Point(34, 54)
        Me.메세지_오케이_버튼.Name = "메세지_오케이_버튼"
        Me.메세지_오케이_버튼.Size = New System.Drawing.Size(131, 36)
        Me.메세지_오케이_버튼.TabIndex = 11
        Me.메세지_오케이_버튼.Text = "확인"
        Me.메세지_오케이_버튼.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Lavender
        Me.Panel1.Controls.Add(Me.메세지_타이틀_라벨)
        Me.Panel1.Location = New System.Drawing.Point(-5, -3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(339, 34)
        Me.Panel1.TabIndex = 1
        '
        '메세지_타이틀_라벨
        '
        Me.메세지_타이틀_라벨.AutoSize = True
        Me.메세지_타이틀_라벨.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.메세지_타이틀_라벨.Location = New System.Drawing.Point(28, 11)
        Me.메세지_타이틀_라벨.Name = "메세지_타이틀_라벨"
        Me.메세지_타이틀_라벨.Size = New System.Drawing.Size(168, 13)
        Me.메세지_타이틀_라벨.TabIndex = 0
        Me.메세지_타이틀_라벨.Text = "USB케이블을 연결하세요"
        '
        '접속_패널
        '
        Me.접속_패널.BackColor = System.Drawing.Color.Transparent
        Me.접속_패널.Controls.Add(Me.기본폰포트_버튼)
        Me.접속_패널.Controls.Add(Me.기본폰연결_라벨)
        Me.접속_패널.Controls.Add(Me.WIFI연결_라벨)
        Me.접속_패널.Controls.Add(Me.USB연결_라벨)
        Me.접속_패널.Controls.Add(Me.스크립트이름_콤보)
        Me.접속_패널.Controls.Add(Me.기본폰리셋_라벨)
        Me.접속_패널.Controls.Add(Me.와이파이주소_라벨)
        Me.접속_패널.Controls.Add(Me.디바이스_리스트_뷰)
        Me.접속_패널.Controls.Add(Me.스크립트재검색_라벨)
        Me.접속_패널.Location = New System.Drawing.Point(-2, 4)
        Me.접속_패널.Name = "접속_패널"
        Me.접속_패널.Size = New System.Drawing.Size(344, 117)
        Me.접속_패널.TabIndex = 16
        '
        '기본폰포트_버튼
        '
        Me.기본폰포트_버튼.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.기본폰포트_버튼.ForeColor = System.Drawing.Color.Yellow
        Me.기본폰포트_버튼.Location = New System.Drawing.Point(9, 45)
        Me.기본폰포트_버튼.Name = "기본폰포트_버튼"
        Me.기본폰포트_버튼.Size = New System.Drawing.Size(56, 26)
        Me.기본폰포트_버튼.TabIndex = 19
        Me.기본폰포트_버튼.Text = "포트오픈"
        Me.기본폰포트_버튼.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.툴팁.SetToolTip(Me.기본폰포트_버튼, "스마트폰 포트열기")
        '
        '기본폰연결_라벨
        '
        Me.기본폰연결_라벨.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.기본폰연결_라벨.ForeColor = System.Drawing.Color.Gainsboro
        Me.기본폰연결_라벨.Location = New System.Drawing.Point(9, 3)
        Me.기본폰연결_라벨.Name = "기본폰연결_라벨"
        Me.기본폰연결_라벨.Size = New System.Drawing.Size(56, 32)
        Me.기본폰연결_라벨.TabIndex = 0
        Me.기본폰연결_라벨.Text = "기기검색"
        Me.기본폰연결_라벨.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.툴팁.SetToolTip(Me.기본폰연결_라벨, "기기 재검색")
        '
        'WIFI연결_라벨
        '
        Me.WIFI연결_라벨.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.WIFI연결_라벨.ForeColor = System.Drawing.Color.Gainsboro
        Me.WIFI연결_라벨.Location = New System.Drawing.Point(280, 29)
        Me.WIFI연결_라벨.Name = "WIFI연결_라벨"
        Me.WIFI연결_라벨.Size = New System.Drawing.Size(56, 35)
        Me.WIFI연결_라벨.TabIndex = 0
        Me.WIFI연결_라벨.Text = "WIFI" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "연결"
        Me.WIFI연결_라벨.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.툴팁.SetToolTip(Me.WIFI연결_라벨, "WIFI 방식으로 기기 연결")
        '
        'USB연결_라벨
        '
        Me.USB연결_라벨.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.USB연결_라벨.ForeColor = System.Drawing.Color.Gainsboro
        Me.USB연결_라벨.Location = New System.Drawing.Point(280, 70)
        Me.USB연결_라벨.Name = "USB연결_라벨"
        Me.USB연결_라벨.Size = New System.Drawing.Size(56, 38)
        Me.USB연결_라벨.TabIndex = 0
        Me.USB연결_라벨.Text = "USB" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "연결"
        Me.USB연결_라벨.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.툴팁.SetToolTip(Me.USB연결_라벨, "USB방식으로 기기 연결")
        '
        '스크립트이름_콤보
        '
        Me.스크립트이름_콤보.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(37, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.스크립트이름_콤보.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.스크립트이름_콤보.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.스크립트이름_콤보.ForeColor = System.Drawing.Color.White
        Me.스크립트이름_콤보.FormattingEnabled = True
        Me.스크립트이름_콤보.Location = New System.Drawing.Point(74, 3)
        Me.스크립트이름_콤보.Name = "스크립트이름_콤보"
        Me.스크립트이름_콤보.Size = New System.Drawing.Size(196, 20)
        Me.스크립트이름_콤보.TabIndex = 18
        Me.스크립트이름_콤보.TabStop = False
        Me.툴팁.SetToolTip(Me.스크립트이름_콤보, "스크립트 목록")
        '
        '기본폰리셋_라벨
        '
        Me.기본폰리셋_라벨.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.기본폰리셋_라벨.ForeColor = System.Drawing.Color.Yellow
        Me.기본폰리셋_라벨.Location = New System.Drawing.Point(9, 80)
        Me.기본폰리셋_라벨.Name = "기본폰리셋_라벨"
        Me.기본폰리셋_라벨.Size = New System.Drawing.Size(56, 27)
        Me.기본폰리셋_라벨.TabIndex = 16
        Me.기본폰리셋_라벨.Text = "ADB리셋"
        Me.기본폰리셋_라벨.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.툴팁.SetToolTip(Me.기본폰리셋_라벨, "ADB서버 재실행")
        '
        '와이파이주소_라벨
        '
        Me.와이파이주소_라벨.BackColor = System.Drawing.Color.White
        Me.와이파이주소_라벨.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.와이파이주소_라벨.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.와이파이주소_라벨.ForeColor = System.Drawing.Color.MediumBlue
        Me.와이파이주소_라벨.Location = New System.Drawing.Point(74, 26)
        Me.와이파이주소_라벨.Name = "와이파이주소_라벨"
        Me.와이파이주소_라벨.Size = New System.Drawing.Size(196, 15)
        Me.와이파이주소_라벨.TabIndex = 6
        Me.와이파이주소_라벨.TabStop = False
        Me.와이파이주소_라벨.Text = "192.168.0."
        Me.툴팁.SetToolTip(Me.와이파이주소_라벨, "기기선택 및 IP/포트 입력")
        '
        '디바이스_리스트_뷰
        '
        Me.디바이스_리스트_뷰.AllowUserToAddRows = False
        Me.디바이스_리스트_뷰.AllowUserToDeleteRows = False
        Me.디바이스_리스트_뷰.AllowUserToResizeColumns = False
        Me.디바이스_리스트_뷰.AllowUserToResizeRows = False
        Me.디바이스_리스트_뷰.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.디바이스_리스트_뷰.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(37, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.디바이스_리스트_뷰.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.디바이스_리스트_뷰.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.Disable
        Me.디바이스_리스트_뷰.ColumnHeadersHeight = 18
        Me.디바이스_리스트_뷰.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.디바이스_리스트_뷰.ColumnHeadersVisible = False
        Me.디바이스_리스트_뷰.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.COL_IP_PORT, Me.COL_NAME})
        Me.디바이스_리스트_뷰.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.디바이스_리스트_뷰.EnableHeadersVisualStyles = False
        Me.디바이스_리스트_뷰.Location = New System.Drawing.Point(73, 45)
        Me.디바이스_리스트_뷰.MultiSelect = False
        Me.디바이스_리스트_뷰.Name = "디바이스_리스트_뷰"
        Me.디바이스_리스트_뷰.ReadOnly = True
        Me.디바이스_리스트_뷰.RowHeadersVisible = False
        Me.디바이스_리스트_뷰.RowTemplate.Height = 22
        Me.디바이스_리스트_뷰.RowTemplate.ReadOnly = True
        Me.디바이스_리스트_뷰.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.디바이스_리스트_뷰.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.디바이스_리스트_뷰.ShowCellErrors = False
        Me.디바이스_리스트_뷰.ShowEditingIcon = False
        Me.디바이스_리스트_뷰.ShowRowErrors = False
        Me.디바이스_리스트_뷰.Size = New System.Drawing.Size(197, 63)
        Me.디바이스_리스트_뷰.TabIndex = 72
        Me.디바이스_리스트_뷰.TabStop = False
        Me.툴팁.SetToolTip(Me.디바이스_리스트_뷰, "연결 가능한 기기목록")
        '
        'COL_IP_PORT
        '
        Me.COL_IP_PORT.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.COL_IP_PORT.HeaderText = "IP"
        Me.COL_IP_PORT.Name = "COL_IP_PORT"
        Me.COL_IP_PORT.ReadOnly = True
        '
        'COL_NAME
        '
        Me.COL_NAME.HeaderText = "NAME"
        Me.COL_NAME.Name = "COL_NAME"
        Me.COL_NAME.ReadOnly = True
        Me.COL_NAME.Width = 80
        '
        '접속용_백그라운드
        '
        '
        '스크립트재검색_라벨
        '
        Me.스크립트재검색_라벨.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.스크립트재검색_라벨.ForeColor = System.Drawing.Color.Gainsboro
        Me.스크립트재검색_라벨.Location = New System.Drawing.Point(280, 3)
        Me.스크립트재검색_라벨.Name = "스크립트재검색_라벨"
        Me.스크립트재검색_라벨.Size = New System.Drawing.Size(56, 20)
        Me.스크립트재검색_라벨.TabIndex = 73
        Me.스크립트재검색_라벨.Text = "스크립트"
        Me.스크립트재검색_라벨.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.툴팁.SetToolTip(Me.스크립트재검색_라벨, "스크립트 목록 다시 불러오기")
        '
        '플레이어_접속_폼
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(37, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(340, 210)
        Me.Controls.Add(Me.메세지_패널)
        Me.Controls.Add(Me.접속_패널)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "플레이어_접속_폼"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "접속_폼"
        Me.메세지_패널.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.접속_패널.ResumeLayout(False)
        Me.접속_패널.PerformLayout()
        CType(Me.디바이스_리스트_뷰, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents 메세지_패널 As System.Windows.Forms.Panel
    Friend WithEvents 메세지_캔슬_버튼 As System.Windows.Forms.Label
    Friend WithEvents 메세지_오케이_버튼 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents 메세지_타이틀_라벨 As System.Windows.Forms.Label
    Friend WithEvents 접속_패널 As System.Windows.Forms.Panel
    Friend WithEvents 기본폰리셋_라벨 As System.Windows.Forms.Label
    Friend WithEvents 기본폰연결_라벨 As System.Windows.Forms.Label
    Friend WithEvents 와이파이주소_라벨 As System.Windows.Forms.TextBox
    Friend WithEvents USB연결_라벨 As System.Windows.Forms.Label
    Friend WithEvents WIFI연결_라벨 As System.Windows.Forms.Label
    Friend WithEvents 접속용_백그라운드 As System.ComponentModel.BackgroundWorker
    Friend WithEvents 스크립트이름_콤보 As System.Windows.Forms.ComboBox
    Friend WithEvents 툴팁 As System.Windows.Forms.ToolTip
    Friend WithEvents 기본폰포트_버튼 As System.Windows.Forms.Label
    Friend WithEvents 디바이스_리스트_뷰 As System.Windows.Forms.DataGridView
    Friend WithEvents COL_IP_PORT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents COL_NAME As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 스크립트재검색_라벨 As System.Windows.Forms.Label
End Class
