<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 担当割当
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(担当割当))
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tb利用者別 = New System.Windows.Forms.TabPage()
        Me.btn削除 = New System.Windows.Forms.Button()
        Me.cbo曜日0 = New System.Windows.Forms.ComboBox()
        Me.txt終了 = New System.Windows.Forms.MaskedTextBox()
        Me.txt開始 = New System.Windows.Forms.MaskedTextBox()
        Me.サービス受給者DataGridView = New System.Windows.Forms.DataGridView()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btn就業チェック = New System.Windows.Forms.Button()
        Me.btn自動割当 = New System.Windows.Forms.Button()
        Me.btn手動割当 = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cboサービス実施者 = New System.Windows.Forms.ComboBox()
        Me.cbo移動時間 = New System.Windows.Forms.ComboBox()
        Me.cbo実施年月0 = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.tb介護スタッフ別 = New System.Windows.Forms.TabPage()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.txtURL = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.txt介護終了 = New System.Windows.Forms.MaskedTextBox()
        Me.txt介護開始 = New System.Windows.Forms.MaskedTextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.txtステータス = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.cbo曜日1 = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.cbo介護スタッフ = New System.Windows.Forms.ComboBox()
        Me.cbo実施年月1 = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripProgressBar1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.btn閉じる = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmdReset = New System.Windows.Forms.Button()
        Me.btn戻る = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Panel3.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.tb利用者別.SuspendLayout()
        CType(Me.サービス受給者DataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.tb介護スタッフ別.SuspendLayout()
        Me.Panel9.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(9, 5)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(368, 12)
        Me.Label5.TabIndex = 34
        Me.Label5.Text = "サービス受給者(利用者)間の移動に要する最大時間(分)を選択してください。"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(9, 7)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(368, 12)
        Me.Label6.TabIndex = 34
        Me.Label6.Text = "サービス受給者(利用者)間の移動に要する最大時間(分)を選択してください。"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Blue
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Label5)
        Me.Panel3.ForeColor = System.Drawing.Color.Gray
        Me.Panel3.Location = New System.Drawing.Point(111, 109)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(379, 25)
        Me.Panel3.TabIndex = 35
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tb利用者別)
        Me.TabControl1.Controls.Add(Me.tb介護スタッフ別)
        Me.TabControl1.Location = New System.Drawing.Point(16, 73)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(743, 474)
        Me.TabControl1.TabIndex = 18
        '
        'tb利用者別
        '
        Me.tb利用者別.AutoScroll = True
        Me.tb利用者別.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tb利用者別.Controls.Add(Me.btn削除)
        Me.tb利用者別.Controls.Add(Me.Panel3)
        Me.tb利用者別.Controls.Add(Me.cbo曜日0)
        Me.tb利用者別.Controls.Add(Me.txt終了)
        Me.tb利用者別.Controls.Add(Me.txt開始)
        Me.tb利用者別.Controls.Add(Me.サービス受給者DataGridView)
        Me.tb利用者別.Controls.Add(Me.Panel2)
        Me.tb利用者別.Controls.Add(Me.Label8)
        Me.tb利用者別.Controls.Add(Me.Label4)
        Me.tb利用者別.Controls.Add(Me.cboサービス実施者)
        Me.tb利用者別.Controls.Add(Me.cbo移動時間)
        Me.tb利用者別.Controls.Add(Me.cbo実施年月0)
        Me.tb利用者別.Controls.Add(Me.Label3)
        Me.tb利用者別.Controls.Add(Me.Label12)
        Me.tb利用者別.Controls.Add(Me.Label14)
        Me.tb利用者別.Controls.Add(Me.Label13)
        Me.tb利用者別.Controls.Add(Me.Label2)
        Me.tb利用者別.Controls.Add(Me.Panel4)
        Me.tb利用者別.Controls.Add(Me.Label9)
        Me.tb利用者別.Location = New System.Drawing.Point(4, 22)
        Me.tb利用者別.Name = "tb利用者別"
        Me.tb利用者別.Padding = New System.Windows.Forms.Padding(3)
        Me.HelpProvider1.SetShowHelp(Me.tb利用者別, True)
        Me.tb利用者別.Size = New System.Drawing.Size(735, 448)
        Me.tb利用者別.TabIndex = 0
        Me.tb利用者別.Text = "利用者別"
        '
        'btn削除
        '
        Me.btn削除.Location = New System.Drawing.Point(49, 408)
        Me.btn削除.Name = "btn削除"
        Me.btn削除.Size = New System.Drawing.Size(56, 25)
        Me.btn削除.TabIndex = 36
        Me.btn削除.Text = "削除"
        Me.btn削除.UseVisualStyleBackColor = True
        '
        'cbo曜日0
        '
        Me.cbo曜日0.FormattingEnabled = True
        Me.cbo曜日0.Items.AddRange(New Object() {"月", "火", "水", "木", "金", "土", "日"})
        Me.cbo曜日0.Location = New System.Drawing.Point(389, 31)
        Me.cbo曜日0.Name = "cbo曜日0"
        Me.HelpProvider1.SetShowHelp(Me.cbo曜日0, True)
        Me.cbo曜日0.Size = New System.Drawing.Size(56, 20)
        Me.cbo曜日0.TabIndex = 33
        '
        'txt終了
        '
        Me.txt終了.Location = New System.Drawing.Point(475, 57)
        Me.txt終了.Mask = "90:00"
        Me.txt終了.Name = "txt終了"
        Me.HelpProvider1.SetShowHelp(Me.txt終了, True)
        Me.txt終了.Size = New System.Drawing.Size(59, 19)
        Me.txt終了.TabIndex = 32
        Me.txt終了.ValidatingType = GetType(Date)
        '
        'txt開始
        '
        Me.txt開始.Location = New System.Drawing.Point(387, 57)
        Me.txt開始.Mask = "90:00"
        Me.txt開始.Name = "txt開始"
        Me.HelpProvider1.SetShowHelp(Me.txt開始, True)
        Me.txt開始.Size = New System.Drawing.Size(59, 19)
        Me.txt開始.TabIndex = 32
        Me.txt開始.ValidatingType = GetType(Date)
        '
        'サービス受給者DataGridView
        '
        Me.サービス受給者DataGridView.Location = New System.Drawing.Point(49, 154)
        Me.サービス受給者DataGridView.Name = "サービス受給者DataGridView"
        Me.サービス受給者DataGridView.RowTemplate.Height = 21
        Me.サービス受給者DataGridView.Size = New System.Drawing.Size(644, 228)
        Me.サービス受給者DataGridView.TabIndex = 10
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.btn就業チェック)
        Me.Panel2.Controls.Add(Me.btn自動割当)
        Me.Panel2.Controls.Add(Me.btn手動割当)
        Me.Panel2.Location = New System.Drawing.Point(551, 44)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(144, 90)
        Me.Panel2.TabIndex = 31
        '
        'btn就業チェック
        '
        Me.btn就業チェック.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn就業チェック.ForeColor = System.Drawing.Color.Maroon
        Me.btn就業チェック.Location = New System.Drawing.Point(12, 57)
        Me.btn就業チェック.Name = "btn就業チェック"
        Me.HelpProvider1.SetShowHelp(Me.btn就業チェック, True)
        Me.btn就業チェック.Size = New System.Drawing.Size(122, 27)
        Me.btn就業チェック.TabIndex = 0
        Me.btn就業チェック.Text = "就業チェック"
        Me.btn就業チェック.UseVisualStyleBackColor = False
        '
        'btn自動割当
        '
        Me.btn自動割当.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btn自動割当.ForeColor = System.Drawing.Color.Blue
        Me.btn自動割当.Location = New System.Drawing.Point(12, 32)
        Me.btn自動割当.Name = "btn自動割当"
        Me.HelpProvider1.SetShowHelp(Me.btn自動割当, True)
        Me.btn自動割当.Size = New System.Drawing.Size(122, 27)
        Me.btn自動割当.TabIndex = 0
        Me.btn自動割当.Text = "自動割当"
        Me.btn自動割当.UseVisualStyleBackColor = False
        '
        'btn手動割当
        '
        Me.btn手動割当.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btn手動割当.ForeColor = System.Drawing.Color.Fuchsia
        Me.btn手動割当.Location = New System.Drawing.Point(12, 7)
        Me.btn手動割当.Name = "btn手動割当"
        Me.HelpProvider1.SetShowHelp(Me.btn手動割当, True)
        Me.btn手動割当.Size = New System.Drawing.Size(122, 27)
        Me.btn手動割当.TabIndex = 0
        Me.btn手動割当.Text = "手動割当"
        Me.btn手動割当.UseVisualStyleBackColor = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(452, 61)
        Me.Label8.Name = "Label8"
        Me.HelpProvider1.SetShowHelp(Me.Label8, True)
        Me.Label8.Size = New System.Drawing.Size(17, 12)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "～"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.Location = New System.Drawing.Point(308, 62)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(67, 12)
        Me.Label4.TabIndex = 17
        Me.Label4.Text = "勤務時間帯:"
        '
        'cboサービス実施者
        '
        Me.cboサービス実施者.FormattingEnabled = True
        Me.cboサービス実施者.Location = New System.Drawing.Point(182, 55)
        Me.cboサービス実施者.Name = "cboサービス実施者"
        Me.HelpProvider1.SetShowHelp(Me.cboサービス実施者, True)
        Me.cboサービス実施者.Size = New System.Drawing.Size(105, 20)
        Me.cboサービス実施者.TabIndex = 11
        '
        'cbo移動時間
        '
        Me.cbo移動時間.FormattingEnabled = True
        Me.cbo移動時間.Items.AddRange(New Object() {"20", "30", "40", "50", "60"})
        Me.cbo移動時間.Location = New System.Drawing.Point(182, 85)
        Me.cbo移動時間.Name = "cbo移動時間"
        Me.HelpProvider1.SetShowHelp(Me.cbo移動時間, True)
        Me.cbo移動時間.Size = New System.Drawing.Size(44, 20)
        Me.cbo移動時間.TabIndex = 14
        '
        'cbo実施年月0
        '
        Me.cbo実施年月0.FormattingEnabled = True
        Me.cbo実施年月0.Items.AddRange(New Object() {"H22.05", "H22.06", "H22.07", "H22.08", "H22.09", "H22.10", "H22.11", "H22.12", "H23.01", "H23.02", "H23.03", "H23.04", "H23.05", "H23.06", "H23.07", "H23.08", "H23.09", "H23.10", "H23.11", "H23.12", "H24.01", "H24.02", "H24.03", "H24.04", "H24.05", "H24.06", "H24.07", "H24.08", "H24.09", "H24.10", "H24.11", "H24.12", "H25.01", "H25.02", "H25.03", "H25.04", "H25.05", "H25.06", "H25.07", "H25.08", "H25.09", "H25.10", "H25.11", "H25.12", "H26.01", "H26.02", "H26.03", "H26.04", "H26.05", "H26.06", "H26.07", "H26.08", "H26.09", "H26.10", "H26.11", "H26.12", "H27.01", "H27.02", "H27.03", "H27.04", "H27.05", "H27.06", "H27.07", "H27.08", "H27.09", "H27.10", "H27.11", "H27.12", "H28.01", "H28.02", "H28.03", "H28.04", "H28.05", "H28.06", "H28.07", "H28.08", "H28.09", "H28.10", "H28.11", "H28.12", "H29.01", "H29.02", "H29.03", "H29.04", "H29.05", "H29.06", "H29.07", "H29.08", "H29.09", "H29.10", "H29.11", "H29.12", "H30.01", "H30.02", "H30.03", "H30.04", "H30.05", "H30.06", "H30.07", "H30.08", "H30.09", "H30.10", "H30.11", "H30.12"})
        Me.cbo実施年月0.Location = New System.Drawing.Point(182, 31)
        Me.cbo実施年月0.Name = "cbo実施年月0"
        Me.HelpProvider1.SetShowHelp(Me.cbo実施年月0, True)
        Me.cbo実施年月0.Size = New System.Drawing.Size(105, 20)
        Me.cbo実施年月0.TabIndex = 13
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.Location = New System.Drawing.Point(308, 33)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(63, 12)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "実施曜日:　"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.Color.Blue
        Me.Label12.Location = New System.Drawing.Point(105, 58)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(71, 12)
        Me.Label12.TabIndex = 7
        Me.Label12.Text = "介護スタッフ:　"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.ForeColor = System.Drawing.Color.Blue
        Me.Label14.Location = New System.Drawing.Point(232, 87)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(17, 12)
        Me.Label14.TabIndex = 9
        Me.Label14.Text = "分"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.Color.Blue
        Me.Label13.Location = New System.Drawing.Point(113, 87)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(63, 12)
        Me.Label13.TabIndex = 8
        Me.Label13.Text = "移動時間:　"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(40, 35)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(136, 12)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "サービス受給者実施年月:　"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Gray
        Me.Panel4.Controls.Add(Me.Label6)
        Me.Panel4.ForeColor = System.Drawing.Color.Gray
        Me.Panel4.Location = New System.Drawing.Point(115, 112)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(379, 25)
        Me.Panel4.TabIndex = 35
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(376, 241)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(96, 12)
        Me.Label9.TabIndex = 37
        Me.Label9.Text = "担当及びステータス"
        '
        'tb介護スタッフ別
        '
        Me.tb介護スタッフ別.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tb介護スタッフ別.Controls.Add(Me.Panel9)
        Me.tb介護スタッフ別.Controls.Add(Me.Panel10)
        Me.tb介護スタッフ別.Controls.Add(Me.txtURL)
        Me.tb介護スタッフ別.Controls.Add(Me.Button1)
        Me.tb介護スタッフ別.Controls.Add(Me.Button2)
        Me.tb介護スタッフ別.Controls.Add(Me.DataGridView1)
        Me.tb介護スタッフ別.Controls.Add(Me.txt介護終了)
        Me.tb介護スタッフ別.Controls.Add(Me.txt介護開始)
        Me.tb介護スタッフ別.Controls.Add(Me.GroupBox3)
        Me.tb介護スタッフ別.Controls.Add(Me.GroupBox2)
        Me.tb介護スタッフ別.Controls.Add(Me.Label21)
        Me.tb介護スタッフ別.Controls.Add(Me.Label25)
        Me.tb介護スタッフ別.Controls.Add(Me.cbo曜日1)
        Me.tb介護スタッフ別.Controls.Add(Me.Label17)
        Me.tb介護スタッフ別.Controls.Add(Me.cbo介護スタッフ)
        Me.tb介護スタッフ別.Controls.Add(Me.cbo実施年月1)
        Me.tb介護スタッフ別.Controls.Add(Me.Label15)
        Me.tb介護スタッフ別.Controls.Add(Me.Label7)
        Me.tb介護スタッフ別.Controls.Add(Me.Label16)
        Me.tb介護スタッフ別.Location = New System.Drawing.Point(4, 22)
        Me.tb介護スタッフ別.Name = "tb介護スタッフ別"
        Me.tb介護スタッフ別.Padding = New System.Windows.Forms.Padding(3)
        Me.tb介護スタッフ別.Size = New System.Drawing.Size(735, 448)
        Me.tb介護スタッフ別.TabIndex = 1
        Me.tb介護スタッフ別.Text = "介護スタッフ別"
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.SystemColors.Info
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel9.Controls.Add(Me.LinkLabel2)
        Me.Panel9.Controls.Add(Me.LinkLabel1)
        Me.Panel9.Controls.Add(Me.Label18)
        Me.Panel9.Controls.Add(Me.Label11)
        Me.Panel9.Controls.Add(Me.Label10)
        Me.Panel9.Location = New System.Drawing.Point(45, 404)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(567, 30)
        Me.Panel9.TabIndex = 63
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LinkLabel2.Location = New System.Drawing.Point(338, 6)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(42, 16)
        Me.LinkLabel2.TabIndex = 182
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "こちら"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LinkLabel1.ForeColor = System.Drawing.Color.Fuchsia
        Me.LinkLabel1.Location = New System.Drawing.Point(259, 6)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(42, 16)
        Me.LinkLabel1.TabIndex = 181
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "こちら"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label18.Location = New System.Drawing.Point(379, 6)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(172, 16)
        Me.Label18.TabIndex = 180
        Me.Label18.Text = "及び 「ヘルプ」 を参照方。"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(301, 6)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(38, 16)
        Me.Label11.TabIndex = 179
        Me.Label11.Text = "又は"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(18, 6)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(246, 16)
        Me.Label10.TabIndex = 178
        Me.Label10.Text = "Googleマイマップの作り方、使い方は、"
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.Black
        Me.Panel10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel10.Location = New System.Drawing.Point(49, 408)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(567, 30)
        Me.Panel10.TabIndex = 62
        '
        'txtURL
        '
        Me.txtURL.Location = New System.Drawing.Point(416, 97)
        Me.txtURL.Name = "txtURL"
        Me.HelpProvider1.SetShowHelp(Me.txtURL, True)
        Me.txtURL.Size = New System.Drawing.Size(200, 19)
        Me.txtURL.TabIndex = 55
        Me.ToolTip1.SetToolTip(Me.txtURL, "「ヘルプ」に指示に従い、Googleアカウントを取得後、ログインするとマイマップが自由に作成でき" & _
        "ます。介護スタッフの訪問先のMapを曜日毎に作成し、各地図の右上の「リンク」をクリックすると地図ご" & _
        "とにURLが取得できます。これをコピーし。ここに貼り付けてください。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "詳細は、「ヘルプ」参照方。")
        '
        'Button1
        '
        Me.Button1.ForeColor = System.Drawing.Color.Blue
        Me.Button1.Location = New System.Drawing.Point(622, 93)
        Me.Button1.Name = "Button1"
        Me.HelpProvider1.SetShowHelp(Me.Button1, True)
        Me.Button1.Size = New System.Drawing.Size(82, 27)
        Me.Button1.TabIndex = 54
        Me.Button1.Text = "地図表示"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(622, 406)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(82, 27)
        Me.Button2.TabIndex = 56
        Me.Button2.Text = "訪問先地図"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(33, 240)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowTemplate.Height = 21
        Me.HelpProvider1.SetShowHelp(Me.DataGridView1, True)
        Me.DataGridView1.Size = New System.Drawing.Size(669, 157)
        Me.DataGridView1.TabIndex = 53
        '
        'txt介護終了
        '
        Me.txt介護終了.Location = New System.Drawing.Point(197, 87)
        Me.txt介護終了.Mask = "90:00"
        Me.txt介護終了.Name = "txt介護終了"
        Me.HelpProvider1.SetShowHelp(Me.txt介護終了, True)
        Me.txt介護終了.Size = New System.Drawing.Size(58, 19)
        Me.txt介護終了.TabIndex = 52
        Me.txt介護終了.ValidatingType = GetType(Date)
        '
        'txt介護開始
        '
        Me.txt介護開始.Location = New System.Drawing.Point(110, 87)
        Me.txt介護開始.Mask = "90:00"
        Me.txt介護開始.Name = "txt介護開始"
        Me.HelpProvider1.SetShowHelp(Me.txt介護開始, True)
        Me.txt介護開始.Size = New System.Drawing.Size(58, 19)
        Me.txt介護開始.TabIndex = 52
        Me.txt介護開始.ValidatingType = GetType(Date)
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.txtステータス)
        Me.GroupBox3.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox3.Location = New System.Drawing.Point(32, 123)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(676, 95)
        Me.GroupBox3.TabIndex = 51
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "　ステータス"
        '
        'txtステータス
        '
        Me.txtステータス.ForeColor = System.Drawing.Color.Blue
        Me.txtステータス.Location = New System.Drawing.Point(10, 18)
        Me.txtステータス.Multiline = True
        Me.txtステータス.Name = "txtステータス"
        Me.txtステータス.Size = New System.Drawing.Size(654, 60)
        Me.txtステータス.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Button10)
        Me.GroupBox2.Controls.Add(Me.Button9)
        Me.GroupBox2.Controls.Add(Me.Button8)
        Me.GroupBox2.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox2.Location = New System.Drawing.Point(375, 28)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(333, 59)
        Me.GroupBox2.TabIndex = 49
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "　帳票作成"
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(204, 18)
        Me.Button10.Name = "Button10"
        Me.HelpProvider1.SetShowHelp(Me.Button10, True)
        Me.Button10.Size = New System.Drawing.Size(117, 28)
        Me.Button10.TabIndex = 1
        Me.Button10.Text = "実施記録兼確認書"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(106, 18)
        Me.Button9.Name = "Button9"
        Me.HelpProvider1.SetShowHelp(Me.Button9, True)
        Me.Button9.Size = New System.Drawing.Size(92, 28)
        Me.Button9.TabIndex = 1
        Me.Button9.Text = "実施計画表"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(8, 18)
        Me.Button8.Name = "Button8"
        Me.HelpProvider1.SetShowHelp(Me.Button8, True)
        Me.Button8.Size = New System.Drawing.Size(92, 28)
        Me.Button8.TabIndex = 1
        Me.Button8.Text = "週間シフト表"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(174, 89)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(17, 12)
        Me.Label21.TabIndex = 34
        Me.Label21.Text = "～"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.ForeColor = System.Drawing.Color.Blue
        Me.Label25.Location = New System.Drawing.Point(30, 90)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(67, 12)
        Me.Label25.TabIndex = 38
        Me.Label25.Text = "勤務時間帯:"
        '
        'cbo曜日1
        '
        Me.cbo曜日1.FormattingEnabled = True
        Me.cbo曜日1.Items.AddRange(New Object() {"月", "火", "水", "木", "金", "土", "日"})
        Me.cbo曜日1.Location = New System.Drawing.Point(99, 53)
        Me.cbo曜日1.Name = "cbo曜日1"
        Me.HelpProvider1.SetShowHelp(Me.cbo曜日1, True)
        Me.cbo曜日1.Size = New System.Drawing.Size(43, 20)
        Me.cbo曜日1.TabIndex = 32
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.ForeColor = System.Drawing.Color.Blue
        Me.Label17.Location = New System.Drawing.Point(30, 57)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(63, 12)
        Me.Label17.TabIndex = 31
        Me.Label17.Text = "実施曜日:　"
        '
        'cbo介護スタッフ
        '
        Me.cbo介護スタッフ.FormattingEnabled = True
        Me.cbo介護スタッフ.Location = New System.Drawing.Point(225, 53)
        Me.cbo介護スタッフ.Name = "cbo介護スタッフ"
        Me.HelpProvider1.SetShowHelp(Me.cbo介護スタッフ, True)
        Me.cbo介護スタッフ.Size = New System.Drawing.Size(105, 20)
        Me.cbo介護スタッフ.TabIndex = 29
        '
        'cbo実施年月1
        '
        Me.cbo実施年月1.FormattingEnabled = True
        Me.cbo実施年月1.Items.AddRange(New Object() {"H22.05", "H22.06", "H22.07", "H22.08", "H22.09", "H22.10", "H22.11", "H22.12", "H23.01", "H23.02", "H23.03", "H23.04", "H23.05", "H23.06", "H23.07", "H23.08", "H23.09", "H23.10", "H23.11", "H23.12", "H24.01", "H24.02", "H24.03", "H24.04", "H24.05", "H24.06", "H24.07", "H24.08", "H24.09", "H24.10", "H24.11", "H24.12", "H25.01", "H25.02", "H25.03", "H25.04", "H25.05", "H25.06", "H25.07", "H25.08", "H25.09", "H25.10", "H25.11", "H25.12", "H26.01", "H26.02", "H26.03", "H26.04", "H26.05", "H26.06", "H26.07", "H26.08", "H26.09", "H26.10", "H26.11", "H26.12", "H27.01", "H27.02", "H27.03", "H27.04", "H27.05", "H27.06", "H27.07", "H27.08", "H27.09", "H27.10", "H27.11", "H27.12", "H28.01", "H28.02", "H28.03", "H28.04", "H28.05", "H28.06", "H28.07", "H28.08", "H28.09", "H28.10", "H28.11", "H28.12", "H29.01", "H29.02", "H29.03", "H29.04", "H29.05", "H29.06", "H29.07", "H29.08", "H29.09", "H29.10", "H29.11", "H29.12", "H30.01", "H30.02", "H30.03", "H30.04", "H30.05", "H30.06", "H30.07", "H30.08", "H30.09", "H30.10", "H30.11", "H30.12"})
        Me.cbo実施年月1.Location = New System.Drawing.Point(151, 22)
        Me.cbo実施年月1.Name = "cbo実施年月1"
        Me.HelpProvider1.SetShowHelp(Me.cbo実施年月1, True)
        Me.cbo実施年月1.Size = New System.Drawing.Size(74, 20)
        Me.cbo実施年月1.TabIndex = 30
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.ForeColor = System.Drawing.Color.Blue
        Me.Label15.Location = New System.Drawing.Point(148, 56)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(71, 12)
        Me.Label15.TabIndex = 27
        Me.Label15.Text = "介護スタッフ:　"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.Blue
        Me.Label7.Location = New System.Drawing.Point(295, 100)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(115, 12)
        Me.Label7.TabIndex = 28
        Me.Label7.Text = "GoogleマイマップURL:　"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.ForeColor = System.Drawing.Color.Blue
        Me.Label16.Location = New System.Drawing.Point(26, 25)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(119, 12)
        Me.Label16.TabIndex = 28
        Me.Label16.Text = "介護スタッフ実施年月:　"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripProgressBar1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 550)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(770, 22)
        Me.StatusStrip1.TabIndex = 19
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(0, 17)
        '
        'ToolStripProgressBar1
        '
        Me.ToolStripProgressBar1.Name = "ToolStripProgressBar1"
        Me.ToolStripProgressBar1.Size = New System.Drawing.Size(100, 16)
        '
        'btn閉じる
        '
        Me.btn閉じる.Location = New System.Drawing.Point(159, 2)
        Me.btn閉じる.Name = "btn閉じる"
        Me.HelpProvider1.SetShowHelp(Me.btn閉じる, True)
        Me.btn閉じる.Size = New System.Drawing.Size(71, 30)
        Me.btn閉じる.TabIndex = 3
        Me.btn閉じる.Text = "閉じる"
        Me.btn閉じる.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(327, 172)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(0, 12)
        Me.Label1.TabIndex = 17
        '
        'cmdReset
        '
        Me.cmdReset.Location = New System.Drawing.Point(87, 2)
        Me.cmdReset.Name = "cmdReset"
        Me.HelpProvider1.SetShowHelp(Me.cmdReset, True)
        Me.cmdReset.Size = New System.Drawing.Size(71, 30)
        Me.cmdReset.TabIndex = 1
        Me.cmdReset.Text = "リセット"
        Me.cmdReset.UseVisualStyleBackColor = True
        '
        'btn戻る
        '
        Me.btn戻る.Location = New System.Drawing.Point(16, 2)
        Me.btn戻る.Name = "btn戻る"
        Me.HelpProvider1.SetShowHelp(Me.btn戻る, True)
        Me.btn戻る.Size = New System.Drawing.Size(71, 30)
        Me.btn戻る.TabIndex = 2
        Me.btn戻る.Text = "戻る"
        Me.btn戻る.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.btn閉じる)
        Me.Panel1.Controls.Add(Me.cmdReset)
        Me.Panel1.Controls.Add(Me.btn戻る)
        Me.Panel1.Location = New System.Drawing.Point(508, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(251, 40)
        Me.Panel1.TabIndex = 16
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.Add(Me.Label20)
        Me.Panel7.Location = New System.Drawing.Point(431, 50)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(324, 30)
        Me.Panel7.TabIndex = 159
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(7, 8)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(316, 13)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "操作要領等がわからない場合は、「F1」キーを押して下さい。"
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.Black
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Location = New System.Drawing.Point(435, 54)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(324, 30)
        Me.Panel8.TabIndex = 158
        '
        '担当割当
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(770, 572)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "担当割当"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "担当割当"
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.tb利用者別.ResumeLayout(False)
        Me.tb利用者別.PerformLayout()
        CType(Me.サービス受給者DataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.tb介護スタッフ別.ResumeLayout(False)
        Me.tb介護スタッフ別.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents tb利用者別 As System.Windows.Forms.TabPage
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btn就業チェック As System.Windows.Forms.Button
    Friend WithEvents btn自動割当 As System.Windows.Forms.Button
    Friend WithEvents btn手動割当 As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents tb介護スタッフ別 As System.Windows.Forms.TabPage
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents btn閉じる As System.Windows.Forms.Button
    Friend WithEvents btn戻る As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Button2 As System.Windows.Forms.Button
End Class
