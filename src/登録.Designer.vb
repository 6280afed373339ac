Partial Class 登録
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim 整理番号Label As System.Windows.Forms.Label
        Dim Label27 As System.Windows.Forms.Label
        Dim Label55 As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(登録))
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.btn閉じる = New System.Windows.Forms.Button
        Me.btnDelete = New System.Windows.Forms.Button
        Me.cmdUpdate = New System.Windows.Forms.Button
        Me.btnAddNew = New System.Windows.Forms.Button
        Me.btnLast = New System.Windows.Forms.Button
        Me.btnNext = New System.Windows.Forms.Button
        Me.btnPrevious = New System.Windows.Forms.Button
        Me.btnFirst = New System.Windows.Forms.Button
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.tabサービス事業者 = New System.Windows.Forms.TabPage
        Me.Label8 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel16 = New System.Windows.Forms.Panel
        Me.Label42 = New System.Windows.Forms.Label
        Me.Panel17 = New System.Windows.Forms.Panel
        Me.Panel12 = New System.Windows.Forms.Panel
        Me.Label39 = New System.Windows.Forms.Label
        Me.Panel13 = New System.Windows.Forms.Panel
        Me.cboサービス識別 = New System.Windows.Forms.ComboBox
        Me.事業者登録BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.わりあてーる体験版_H21FY_DataSet = New わりあてーる体験版.わりあてーる体験版_H21FY_DataSet
        Me.txt級地区分 = New System.Windows.Forms.TextBox
        Me.txtSMTP = New System.Windows.Forms.TextBox
        Me.txtEMail = New System.Windows.Forms.TextBox
        Me.txt事業所連絡先 = New System.Windows.Forms.MaskedTextBox
        Me.txt所在地 = New System.Windows.Forms.TextBox
        Me.btn郵便番号変換 = New System.Windows.Forms.Button
        Me.txt郵便番号 = New System.Windows.Forms.MaskedTextBox
        Me.txt事業所名 = New System.Windows.Forms.TextBox
        Me.txt事業所番号 = New System.Windows.Forms.TextBox
        Me.Label59 = New System.Windows.Forms.Label
        Me.lblSMTP = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.txt介護支援事業者整理番号 = New System.Windows.Forms.TextBox
        Me.介護支援事業者BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.txt介護支援事業所番号 = New System.Windows.Forms.TextBox
        Me.介護支援事業者DataGridView = New System.Windows.Forms.DataGridView
        Me.整理番号DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.事業所番号DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.事業所名DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.郵便番号DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.住所DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.連絡先DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.担当DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.メールアドレスDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.txt介護支援事業所担当 = New System.Windows.Forms.TextBox
        Me.txtメールアドレス = New System.Windows.Forms.TextBox
        Me.txt介護支援事業者連絡先 = New System.Windows.Forms.MaskedTextBox
        Me.txt介護支援事業者住所 = New System.Windows.Forms.TextBox
        Me.btn介護支援事業者郵便番号変換 = New System.Windows.Forms.Button
        Me.txt介護支援事業者郵便番号 = New System.Windows.Forms.MaskedTextBox
        Me.txt介護支援事業所名 = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.tab介護スタッフ = New System.Windows.Forms.TabPage
        Me.Panel15 = New System.Windows.Forms.Panel
        Me.Label24 = New System.Windows.Forms.Label
        Me.Panel14 = New System.Windows.Forms.Panel
        Me.Label36 = New System.Windows.Forms.Label
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.txt勤務時間帯終了 = New System.Windows.Forms.TextBox
        Me.サービス実施者BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.txt勤務時間帯開始 = New System.Windows.Forms.TextBox
        Me.cbo実施年月 = New System.Windows.Forms.ComboBox
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label70 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.chk出勤日日 = New System.Windows.Forms.CheckBox
        Me.chk出勤日土 = New System.Windows.Forms.CheckBox
        Me.chk出勤日月 = New System.Windows.Forms.CheckBox
        Me.chk出勤日金 = New System.Windows.Forms.CheckBox
        Me.chk出勤日木 = New System.Windows.Forms.CheckBox
        Me.chk出勤日水 = New System.Windows.Forms.CheckBox
        Me.chk出勤日火 = New System.Windows.Forms.CheckBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.Label49 = New System.Windows.Forms.Label
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.txt生年月日スタッフ = New System.Windows.Forms.TextBox
        Me.txtFAX = New System.Windows.Forms.TextBox
        Me.txt実施者連絡先 = New System.Windows.Forms.TextBox
        Me.btnサービス実施者年齢変換 = New System.Windows.Forms.Button
        Me.Label25 = New System.Windows.Forms.Label
        Me.txtスタッフ年齢 = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.cbo勤務形態 = New System.Windows.Forms.ComboBox
        Me.cbo資格 = New System.Windows.Forms.ComboBox
        Me.txt実施者メールアドレス = New System.Windows.Forms.TextBox
        Me.txt携帯電話番号 = New System.Windows.Forms.MaskedTextBox
        Me.txt実施者住所 = New System.Windows.Forms.TextBox
        Me.btnサービス実施者郵便番号変換 = New System.Windows.Forms.Button
        Me.txt実施者郵便番号 = New System.Windows.Forms.MaskedTextBox
        Me.txt実施者よみ = New System.Windows.Forms.TextBox
        Me.txt実施者氏名 = New System.Windows.Forms.TextBox
        Me.txt実施者整理番号 = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.tab利用者 = New System.Windows.Forms.TabPage
        Me.Panel18 = New System.Windows.Forms.Panel
        Me.Label43 = New System.Windows.Forms.Label
        Me.Panel19 = New System.Windows.Forms.Panel
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.txt時間帯開始 = New System.Windows.Forms.TextBox
        Me.サービス受給者BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.txt時間帯終了 = New System.Windows.Forms.TextBox
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.Label56 = New System.Windows.Forms.Label
        Me.btn担当者割当 = New System.Windows.Forms.Button
        Me.cbo依頼元 = New System.Windows.Forms.ComboBox
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label77 = New System.Windows.Forms.Label
        Me.txt実施年月1 = New System.Windows.Forms.TextBox
        Me.Label78 = New System.Windows.Forms.Label
        Me.サービス種別 = New System.Windows.Forms.TextBox
        Me.Label80 = New System.Windows.Forms.Label
        Me.txtサービス内容 = New System.Windows.Forms.TextBox
        Me.Label81 = New System.Windows.Forms.Label
        Me.Label82 = New System.Windows.Forms.Label
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.chk利用日日 = New System.Windows.Forms.CheckBox
        Me.Label83 = New System.Windows.Forms.Label
        Me.chk利用日土 = New System.Windows.Forms.CheckBox
        Me.Label84 = New System.Windows.Forms.Label
        Me.chk利用日金 = New System.Windows.Forms.CheckBox
        Me.Label85 = New System.Windows.Forms.Label
        Me.chk利用日木 = New System.Windows.Forms.CheckBox
        Me.Label86 = New System.Windows.Forms.Label
        Me.chk利用日水 = New System.Windows.Forms.CheckBox
        Me.Label87 = New System.Windows.Forms.Label
        Me.chk利用日火 = New System.Windows.Forms.CheckBox
        Me.Label88 = New System.Windows.Forms.Label
        Me.chk利用日月 = New System.Windows.Forms.CheckBox
        Me.Label89 = New System.Windows.Forms.Label
        Me.Label90 = New System.Windows.Forms.Label
        Me.Panel11 = New System.Windows.Forms.Panel
        Me.Label38 = New System.Windows.Forms.Label
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.txt受給者生年月日 = New System.Windows.Forms.TextBox
        Me.rdo被保険者類別第3号 = New System.Windows.Forms.RadioButton
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.btnMap = New System.Windows.Forms.Button
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.txt認定有効期間終了 = New System.Windows.Forms.TextBox
        Me.Label69 = New System.Windows.Forms.Label
        Me.txt認定有効期間開始 = New System.Windows.Forms.TextBox
        Me.Label57 = New System.Windows.Forms.Label
        Me.flm性別 = New System.Windows.Forms.GroupBox
        Me.rdo女 = New System.Windows.Forms.RadioButton
        Me.rdo男 = New System.Windows.Forms.RadioButton
        Me.rdo被保険者類別第2号 = New System.Windows.Forms.RadioButton
        Me.rdo被保険者類別第1号 = New System.Windows.Forms.RadioButton
        Me.btnサービス受給者年齢変換 = New System.Windows.Forms.Button
        Me.Label53 = New System.Windows.Forms.Label
        Me.txt利用者年齢 = New System.Windows.Forms.TextBox
        Me.Label54 = New System.Windows.Forms.Label
        Me.cbo介護の種類 = New System.Windows.Forms.ComboBox
        Me.cbo要介護区分 = New System.Windows.Forms.ComboBox
        Me.txt保険者名 = New System.Windows.Forms.TextBox
        Me.txt被保険者番号 = New System.Windows.Forms.TextBox
        Me.txt保険者番号 = New System.Windows.Forms.TextBox
        Me.txt連絡先 = New System.Windows.Forms.MaskedTextBox
        Me.txt住所 = New System.Windows.Forms.TextBox
        Me.btnサービス受給者郵便番号変換 = New System.Windows.Forms.Button
        Me.txt受給者郵便番号 = New System.Windows.Forms.MaskedTextBox
        Me.txtよみ = New System.Windows.Forms.TextBox
        Me.txt受給者氏名 = New System.Windows.Forms.TextBox
        Me.Label64 = New System.Windows.Forms.Label
        Me.Label67 = New System.Windows.Forms.Label
        Me.txt整理番号 = New System.Windows.Forms.TextBox
        Me.Label66 = New System.Windows.Forms.Label
        Me.Label60 = New System.Windows.Forms.Label
        Me.Label68 = New System.Windows.Forms.Label
        Me.Label61 = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.Label63 = New System.Windows.Forms.Label
        Me.Label65 = New System.Windows.Forms.Label
        Me.事業者登録TableAdapter = New わりあてーる体験版.わりあてーる体験版_H21FY_DataSetTableAdapters.事業者登録TableAdapter
        Me.TableAdapterManager = New わりあてーる体験版.わりあてーる体験版_H21FY_DataSetTableAdapters.TableAdapterManager
        Me.サービス受給者TableAdapter = New わりあてーる体験版.わりあてーる体験版_H21FY_DataSetTableAdapters.サービス受給者TableAdapter
        Me.介護支援事業者TableAdapter = New わりあてーる体験版.わりあてーる体験版_H21FY_DataSetTableAdapters.介護支援事業者TableAdapter
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.BindingNavigator1 = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BindingNavigatorAddNewItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorCountItem = New System.Windows.Forms.ToolStripLabel
        Me.BindingNavigatorDeleteItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorMoveFirstItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorMovePreviousItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.BindingNavigatorPositionItem = New System.Windows.Forms.ToolStripTextBox
        Me.BindingNavigatorSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.BindingNavigatorMoveNextItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorMoveLastItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.サービス実施者TableAdapter = New わりあてーる体験版.わりあてーる体験版_H21FY_DataSetTableAdapters.サービス実施者TableAdapter
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        整理番号Label = New System.Windows.Forms.Label
        Label27 = New System.Windows.Forms.Label
        Label55 = New System.Windows.Forms.Label
        Me.Panel2.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.tabサービス事業者.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.Panel12.SuspendLayout()
        CType(Me.事業者登録BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.わりあてーる体験版_H21FY_DataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.介護支援事業者BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.介護支援事業者DataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tab介護スタッフ.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.Panel5.SuspendLayout()
        CType(Me.サービス実施者BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel8.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.tab利用者.SuspendLayout()
        Me.Panel18.SuspendLayout()
        Me.Panel7.SuspendLayout()
        CType(Me.サービス受給者BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel10.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.Panel6.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox8.SuspendLayout()
        Me.flm性別.SuspendLayout()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BindingNavigator1.SuspendLayout()
        Me.SuspendLayout()
        '
        '整理番号Label
        '
        整理番号Label.AutoSize = True
        整理番号Label.ForeColor = System.Drawing.Color.Blue
        整理番号Label.Location = New System.Drawing.Point(67, 17)
        整理番号Label.Name = "整理番号Label"
        整理番号Label.Size = New System.Drawing.Size(55, 12)
        整理番号Label.TabIndex = 33
        整理番号Label.Text = "整理番号:"
        '
        'Label27
        '
        Label27.AutoSize = True
        Label27.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label27.ForeColor = System.Drawing.Color.Blue
        Label27.Location = New System.Drawing.Point(267, 64)
        Label27.Name = "Label27"
        Label27.Size = New System.Drawing.Size(62, 13)
        Label27.TabIndex = 154
        Label27.Text = "生年月日:"
        '
        'Label55
        '
        Label55.AutoSize = True
        Label55.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label55.ForeColor = System.Drawing.Color.Blue
        Label55.Location = New System.Drawing.Point(345, 80)
        Label55.Name = "Label55"
        Label55.Size = New System.Drawing.Size(62, 13)
        Label55.TabIndex = 155
        Label55.Text = "生年月日:"
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.btn閉じる)
        Me.Panel2.Controls.Add(Me.btnDelete)
        Me.Panel2.Controls.Add(Me.cmdUpdate)
        Me.Panel2.Controls.Add(Me.btnAddNew)
        Me.Panel2.Controls.Add(Me.btnLast)
        Me.Panel2.Controls.Add(Me.btnNext)
        Me.Panel2.Controls.Add(Me.btnPrevious)
        Me.Panel2.Controls.Add(Me.btnFirst)
        Me.Panel2.Location = New System.Drawing.Point(436, 26)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(406, 45)
        Me.Panel2.TabIndex = 22
        '
        'btn閉じる
        '
        Me.btn閉じる.Location = New System.Drawing.Point(311, 8)
        Me.btn閉じる.Name = "btn閉じる"
        Me.btn閉じる.Size = New System.Drawing.Size(75, 28)
        Me.btn閉じる.TabIndex = 0
        Me.btn閉じる.Text = "閉じる"
        Me.btn閉じる.UseVisualStyleBackColor = True
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(237, 8)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(75, 28)
        Me.btnDelete.TabIndex = 0
        Me.btnDelete.Text = "登録抹消"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'cmdUpdate
        '
        Me.cmdUpdate.Location = New System.Drawing.Point(163, 8)
        Me.cmdUpdate.Name = "cmdUpdate"
        Me.cmdUpdate.Size = New System.Drawing.Size(75, 28)
        Me.cmdUpdate.TabIndex = 0
        Me.cmdUpdate.Text = "登録"
        Me.cmdUpdate.UseVisualStyleBackColor = True
        '
        'btnAddNew
        '
        Me.btnAddNew.Location = New System.Drawing.Point(125, 8)
        Me.btnAddNew.Name = "btnAddNew"
        Me.btnAddNew.Size = New System.Drawing.Size(28, 28)
        Me.btnAddNew.TabIndex = 0
        Me.btnAddNew.Text = ">*"
        Me.btnAddNew.UseVisualStyleBackColor = True
        '
        'btnLast
        '
        Me.btnLast.Location = New System.Drawing.Point(90, 8)
        Me.btnLast.Name = "btnLast"
        Me.btnLast.Size = New System.Drawing.Size(28, 28)
        Me.btnLast.TabIndex = 0
        Me.btnLast.Text = ">>"
        Me.btnLast.UseVisualStyleBackColor = True
        '
        'btnNext
        '
        Me.btnNext.Location = New System.Drawing.Point(64, 8)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(28, 28)
        Me.btnNext.TabIndex = 0
        Me.btnNext.Text = ">"
        Me.btnNext.UseVisualStyleBackColor = True
        '
        'btnPrevious
        '
        Me.btnPrevious.Location = New System.Drawing.Point(38, 8)
        Me.btnPrevious.Name = "btnPrevious"
        Me.btnPrevious.Size = New System.Drawing.Size(28, 28)
        Me.btnPrevious.TabIndex = 0
        Me.btnPrevious.Text = "<"
        Me.btnPrevious.UseVisualStyleBackColor = True
        '
        'btnFirst
        '
        Me.btnFirst.Location = New System.Drawing.Point(12, 8)
        Me.btnFirst.Name = "btnFirst"
        Me.btnFirst.Size = New System.Drawing.Size(28, 28)
        Me.btnFirst.TabIndex = 0
        Me.btnFirst.Text = "<<"
        Me.btnFirst.UseVisualStyleBackColor = True
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2, Me.ToolStripStatusLabel3})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 638)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(857, 23)
        Me.StatusStrip1.TabIndex = 24
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(672, 18)
        Me.ToolStripStatusLabel1.Text = "登録                                                                                                                                                                "
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(136, 18)
        Me.ToolStripStatusLabel2.Text = "ToolStripStatusLabel2"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(136, 18)
        Me.ToolStripStatusLabel3.Text = "ToolStripStatusLabel3"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tabサービス事業者)
        Me.TabControl1.Controls.Add(Me.tab介護スタッフ)
        Me.TabControl1.Controls.Add(Me.tab利用者)
        Me.TabControl1.Location = New System.Drawing.Point(12, 77)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(834, 542)
        Me.TabControl1.TabIndex = 23
        '
        'tabサービス事業者
        '
        Me.tabサービス事業者.AutoScroll = True
        Me.tabサービス事業者.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tabサービス事業者.Controls.Add(Me.Label8)
        Me.tabサービス事業者.Controls.Add(Me.Panel1)
        Me.tabサービス事業者.Controls.Add(Me.Label1)
        Me.tabサービス事業者.Controls.Add(Me.Label41)
        Me.tabサービス事業者.Controls.Add(Me.Panel3)
        Me.tabサービス事業者.Location = New System.Drawing.Point(4, 22)
        Me.tabサービス事業者.Name = "tabサービス事業者"
        Me.tabサービス事業者.Padding = New System.Windows.Forms.Padding(3)
        Me.HelpProvider1.SetShowHelp(Me.tabサービス事業者, True)
        Me.tabサービス事業者.Size = New System.Drawing.Size(826, 516)
        Me.tabサービス事業者.TabIndex = 0
        Me.tabサービス事業者.Text = "サービス事業者"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Blue
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(46, 29)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(78, 12)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "サービス事業者"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.Panel16)
        Me.Panel1.Controls.Add(Me.Panel17)
        Me.Panel1.Controls.Add(Me.Panel12)
        Me.Panel1.Controls.Add(Me.Panel13)
        Me.Panel1.Controls.Add(Me.cboサービス識別)
        Me.Panel1.Controls.Add(Me.txt級地区分)
        Me.Panel1.Controls.Add(Me.txtSMTP)
        Me.Panel1.Controls.Add(Me.txtEMail)
        Me.Panel1.Controls.Add(Me.txt事業所連絡先)
        Me.Panel1.Controls.Add(Me.txt所在地)
        Me.Panel1.Controls.Add(Me.btn郵便番号変換)
        Me.Panel1.Controls.Add(Me.txt郵便番号)
        Me.Panel1.Controls.Add(Me.txt事業所名)
        Me.Panel1.Controls.Add(Me.txt事業所番号)
        Me.Panel1.Controls.Add(Me.Label59)
        Me.Panel1.Controls.Add(Me.lblSMTP)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Location = New System.Drawing.Point(33, 34)
        Me.Panel1.Name = "Panel1"
        Me.HelpProvider1.SetShowHelp(Me.Panel1, True)
        Me.Panel1.Size = New System.Drawing.Size(772, 192)
        Me.Panel1.TabIndex = 13
        '
        'Panel16
        '
        Me.Panel16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel16.Controls.Add(Me.Label42)
        Me.Panel16.Location = New System.Drawing.Point(360, 15)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(392, 25)
        Me.Panel16.TabIndex = 153
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label42.Location = New System.Drawing.Point(7, 5)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(377, 13)
        Me.Label42.TabIndex = 0
        Me.Label42.Text = "記入要領、操作要領等がわからない場合は、「F1」キーを押して下さい。"
        '
        'Panel17
        '
        Me.Panel17.BackColor = System.Drawing.Color.Black
        Me.Panel17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel17.Location = New System.Drawing.Point(364, 19)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(392, 25)
        Me.Panel17.TabIndex = 152
        '
        'Panel12
        '
        Me.Panel12.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel12.Controls.Add(Me.Label39)
        Me.Panel12.Location = New System.Drawing.Point(532, 133)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(206, 41)
        Me.Panel12.TabIndex = 151
        '
        'Label39
        '
        Me.Label39.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label39.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.Black
        Me.Label39.Location = New System.Drawing.Point(3, 7)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(198, 26)
        Me.Label39.TabIndex = 148
        Me.Label39.Text = "SMTPサーバーは、本ソフトから直接介護スタッフにメールをするときに使用します。"
        '
        'Panel13
        '
        Me.Panel13.BackColor = System.Drawing.Color.Black
        Me.Panel13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel13.Location = New System.Drawing.Point(536, 137)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(206, 41)
        Me.Panel13.TabIndex = 150
        '
        'cboサービス識別
        '
        Me.cboサービス識別.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.事業者登録BindingSource, "サービス識別", True))
        Me.cboサービス識別.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cboサービス識別.Items.AddRange(New Object() {"指定", "基準該当"})
        Me.cboサービス識別.Location = New System.Drawing.Point(269, 139)
        Me.cboサービス識別.Name = "cboサービス識別"
        Me.HelpProvider1.SetShowHelp(Me.cboサービス識別, True)
        Me.cboサービス識別.Size = New System.Drawing.Size(100, 20)
        Me.cboサービス識別.TabIndex = 16
        '
        '事業者登録BindingSource
        '
        Me.事業者登録BindingSource.DataMember = "事業者登録"
        Me.事業者登録BindingSource.DataSource = Me.わりあてーる体験版_H21FY_DataSet
        '
        'わりあてーる体験版_H21FY_DataSet
        '
        Me.わりあてーる体験版_H21FY_DataSet.DataSetName = "わりあてーる体験版_H21FY_DataSet"
        Me.わりあてーる体験版_H21FY_DataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'txt級地区分
        '
        Me.txt級地区分.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.事業者登録BindingSource, "級地区分", True))
        Me.txt級地区分.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt級地区分.Location = New System.Drawing.Point(107, 139)
        Me.txt級地区分.Name = "txt級地区分"
        Me.HelpProvider1.SetShowHelp(Me.txt級地区分, True)
        Me.txt級地区分.Size = New System.Drawing.Size(82, 19)
        Me.txt級地区分.TabIndex = 17
        '
        'txtSMTP
        '
        Me.txtSMTP.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.事業者登録BindingSource, "SMTP", True))
        Me.txtSMTP.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtSMTP.Location = New System.Drawing.Point(597, 108)
        Me.txtSMTP.Name = "txtSMTP"
        Me.HelpProvider1.SetShowHelp(Me.txtSMTP, True)
        Me.txtSMTP.Size = New System.Drawing.Size(143, 19)
        Me.txtSMTP.TabIndex = 18
        Me.ToolTip1.SetToolTip(Me.txtSMTP, "「体験版」では、自パソコンの「SMTPサーバー名」を入力してください。")
        '
        'txtEMail
        '
        Me.txtEMail.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.事業者登録BindingSource, "メールアドレス", True))
        Me.txtEMail.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtEMail.Location = New System.Drawing.Point(269, 109)
        Me.txtEMail.Name = "txtEMail"
        Me.HelpProvider1.SetShowHelp(Me.txtEMail, True)
        Me.txtEMail.Size = New System.Drawing.Size(223, 19)
        Me.txtEMail.TabIndex = 18
        Me.ToolTip1.SetToolTip(Me.txtEMail, "「体験版」では、自パソコンのメールアドレスを入力してください。")
        '
        'txt事業所連絡先
        '
        Me.txt事業所連絡先.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.事業者登録BindingSource, "連絡先", True))
        Me.txt事業所連絡先.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt事業所連絡先.Location = New System.Drawing.Point(107, 109)
        Me.txt事業所連絡先.Mask = "99900-9990-0000"
        Me.txt事業所連絡先.Name = "txt事業所連絡先"
        Me.HelpProvider1.SetShowHelp(Me.txt事業所連絡先, True)
        Me.txt事業所連絡先.Size = New System.Drawing.Size(82, 19)
        Me.txt事業所連絡先.TabIndex = 19
        '
        'txt所在地
        '
        Me.txt所在地.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.事業者登録BindingSource, "所在地", True))
        Me.txt所在地.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt所在地.Location = New System.Drawing.Point(388, 81)
        Me.txt所在地.Name = "txt所在地"
        Me.HelpProvider1.SetShowHelp(Me.txt所在地, True)
        Me.txt所在地.Size = New System.Drawing.Size(352, 19)
        Me.txt所在地.TabIndex = 20
        '
        'btn郵便番号変換
        '
        Me.btn郵便番号変換.BackColor = System.Drawing.Color.Blue
        Me.btn郵便番号変換.ForeColor = System.Drawing.Color.White
        Me.btn郵便番号変換.Location = New System.Drawing.Point(196, 77)
        Me.btn郵便番号変換.Name = "btn郵便番号変換"
        Me.btn郵便番号変換.Size = New System.Drawing.Size(186, 23)
        Me.btn郵便番号変換.TabIndex = 21
        Me.btn郵便番号変換.Text = "〒⇒所在地変換(道府県名無）"
        Me.btn郵便番号変換.UseVisualStyleBackColor = False
        '
        'txt郵便番号
        '
        Me.txt郵便番号.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.事業者登録BindingSource, "郵便番号", True))
        Me.txt郵便番号.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt郵便番号.Location = New System.Drawing.Point(135, 78)
        Me.txt郵便番号.Mask = "000-0000"
        Me.txt郵便番号.Name = "txt郵便番号"
        Me.HelpProvider1.SetShowHelp(Me.txt郵便番号, True)
        Me.txt郵便番号.Size = New System.Drawing.Size(55, 19)
        Me.txt郵便番号.TabIndex = 22
        '
        'txt事業所名
        '
        Me.txt事業所名.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.事業者登録BindingSource, "居宅サービス事業者", True))
        Me.txt事業所名.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt事業所名.Location = New System.Drawing.Point(135, 50)
        Me.txt事業所名.Name = "txt事業所名"
        Me.HelpProvider1.SetShowHelp(Me.txt事業所名, True)
        Me.txt事業所名.Size = New System.Drawing.Size(205, 19)
        Me.txt事業所名.TabIndex = 23
        '
        'txt事業所番号
        '
        Me.txt事業所番号.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.事業者登録BindingSource, "居宅サービス事業所番号", True))
        Me.txt事業所番号.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt事業所番号.Location = New System.Drawing.Point(135, 25)
        Me.txt事業所番号.Name = "txt事業所番号"
        Me.HelpProvider1.SetShowHelp(Me.txt事業所番号, True)
        Me.txt事業所番号.Size = New System.Drawing.Size(100, 19)
        Me.txt事業所番号.TabIndex = 24
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.ForeColor = System.Drawing.Color.Blue
        Me.Label59.Location = New System.Drawing.Point(195, 141)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(68, 12)
        Me.Label59.TabIndex = 10
        Me.Label59.Text = "サービス識別:"
        '
        'lblSMTP
        '
        Me.lblSMTP.AutoSize = True
        Me.lblSMTP.ForeColor = System.Drawing.Color.Blue
        Me.lblSMTP.Location = New System.Drawing.Point(502, 111)
        Me.lblSMTP.Name = "lblSMTP"
        Me.lblSMTP.Size = New System.Drawing.Size(89, 12)
        Me.lblSMTP.TabIndex = 9
        Me.lblSMTP.Text = "SMTPサーバー名:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.Blue
        Me.Label7.Location = New System.Drawing.Point(222, 111)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(41, 12)
        Me.Label7.TabIndex = 9
        Me.Label7.Text = "E-Mail:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.Blue
        Me.Label6.Location = New System.Drawing.Point(38, 142)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(55, 12)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "地域区分:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Blue
        Me.Label5.Location = New System.Drawing.Point(50, 111)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(43, 12)
        Me.Label5.TabIndex = 15
        Me.Label5.Text = "連絡先:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.Location = New System.Drawing.Point(22, 81)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(107, 12)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "　〒　事業所所在地:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.Location = New System.Drawing.Point(66, 53)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(55, 12)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "事業所名:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(54, 28)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(67, 12)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "事業所番号:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(356, 60)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(33, 11)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "登 録"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.BackColor = System.Drawing.Color.Blue
        Me.Label41.ForeColor = System.Drawing.Color.White
        Me.Label41.Location = New System.Drawing.Point(46, 242)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(133, 12)
        Me.Label41.TabIndex = 4
        Me.Label41.Text = "介護支援事業者(依頼元)"
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(整理番号Label)
        Me.Panel3.Controls.Add(Me.txt介護支援事業者整理番号)
        Me.Panel3.Controls.Add(Me.txt介護支援事業所番号)
        Me.Panel3.Controls.Add(Me.介護支援事業者DataGridView)
        Me.Panel3.Controls.Add(Me.txt介護支援事業所担当)
        Me.Panel3.Controls.Add(Me.txtメールアドレス)
        Me.Panel3.Controls.Add(Me.txt介護支援事業者連絡先)
        Me.Panel3.Controls.Add(Me.txt介護支援事業者住所)
        Me.Panel3.Controls.Add(Me.btn介護支援事業者郵便番号変換)
        Me.Panel3.Controls.Add(Me.txt介護支援事業者郵便番号)
        Me.Panel3.Controls.Add(Me.txt介護支援事業所名)
        Me.Panel3.Controls.Add(Me.Label10)
        Me.Panel3.Controls.Add(Me.Label11)
        Me.Panel3.Controls.Add(Me.Label12)
        Me.Panel3.Controls.Add(Me.Label13)
        Me.Panel3.Controls.Add(Me.Label14)
        Me.Panel3.Controls.Add(Me.Label15)
        Me.Panel3.Location = New System.Drawing.Point(32, 246)
        Me.Panel3.Name = "Panel3"
        Me.HelpProvider1.SetShowHelp(Me.Panel3, True)
        Me.Panel3.Size = New System.Drawing.Size(791, 250)
        Me.Panel3.TabIndex = 3
        '
        'txt介護支援事業者整理番号
        '
        Me.txt介護支援事業者整理番号.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.介護支援事業者BindingSource, "整理番号", True))
        Me.txt介護支援事業者整理番号.Location = New System.Drawing.Point(128, 14)
        Me.txt介護支援事業者整理番号.Name = "txt介護支援事業者整理番号"
        Me.HelpProvider1.SetShowHelp(Me.txt介護支援事業者整理番号, True)
        Me.txt介護支援事業者整理番号.Size = New System.Drawing.Size(31, 19)
        Me.txt介護支援事業者整理番号.TabIndex = 34
        Me.txt介護支援事業者整理番号.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '介護支援事業者BindingSource
        '
        Me.介護支援事業者BindingSource.DataMember = "介護支援事業者"
        Me.介護支援事業者BindingSource.DataSource = Me.わりあてーる体験版_H21FY_DataSet
        '
        'txt介護支援事業所番号
        '
        Me.txt介護支援事業所番号.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.介護支援事業者BindingSource, "事業所番号", True))
        Me.txt介護支援事業所番号.Location = New System.Drawing.Point(287, 14)
        Me.txt介護支援事業所番号.Name = "txt介護支援事業所番号"
        Me.HelpProvider1.SetShowHelp(Me.txt介護支援事業所番号, True)
        Me.txt介護支援事業所番号.Size = New System.Drawing.Size(100, 19)
        Me.txt介護支援事業所番号.TabIndex = 33
        '
        '介護支援事業者DataGridView
        '
        Me.介護支援事業者DataGridView.AutoGenerateColumns = False
        Me.介護支援事業者DataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.介護支援事業者DataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.整理番号DataGridViewTextBoxColumn, Me.事業所番号DataGridViewTextBoxColumn, Me.事業所名DataGridViewTextBoxColumn, Me.郵便番号DataGridViewTextBoxColumn, Me.住所DataGridViewTextBoxColumn, Me.連絡先DataGridViewTextBoxColumn, Me.担当DataGridViewTextBoxColumn, Me.メールアドレスDataGridViewTextBoxColumn})
        Me.介護支援事業者DataGridView.DataSource = Me.介護支援事業者BindingSource
        Me.介護支援事業者DataGridView.Location = New System.Drawing.Point(35, 111)
        Me.介護支援事業者DataGridView.Name = "介護支援事業者DataGridView"
        Me.介護支援事業者DataGridView.RowTemplate.Height = 21
        Me.HelpProvider1.SetShowHelp(Me.介護支援事業者DataGridView, True)
        Me.介護支援事業者DataGridView.Size = New System.Drawing.Size(710, 113)
        Me.介護支援事業者DataGridView.TabIndex = 31
        '
        '整理番号DataGridViewTextBoxColumn
        '
        Me.整理番号DataGridViewTextBoxColumn.DataPropertyName = "整理番号"
        Me.整理番号DataGridViewTextBoxColumn.HeaderText = "整理番号"
        Me.整理番号DataGridViewTextBoxColumn.Name = "整理番号DataGridViewTextBoxColumn"
        '
        '事業所番号DataGridViewTextBoxColumn
        '
        Me.事業所番号DataGridViewTextBoxColumn.DataPropertyName = "事業所番号"
        Me.事業所番号DataGridViewTextBoxColumn.HeaderText = "事業所番号"
        Me.事業所番号DataGridViewTextBoxColumn.Name = "事業所番号DataGridViewTextBoxColumn"
        '
        '事業所名DataGridViewTextBoxColumn
        '
        Me.事業所名DataGridViewTextBoxColumn.DataPropertyName = "事業所名"
        Me.事業所名DataGridViewTextBoxColumn.HeaderText = "事業所名"
        Me.事業所名DataGridViewTextBoxColumn.Name = "事業所名DataGridViewTextBoxColumn"
        '
        '郵便番号DataGridViewTextBoxColumn
        '
        Me.郵便番号DataGridViewTextBoxColumn.DataPropertyName = "郵便番号"
        Me.郵便番号DataGridViewTextBoxColumn.HeaderText = "郵便番号"
        Me.郵便番号DataGridViewTextBoxColumn.Name = "郵便番号DataGridViewTextBoxColumn"
        '
        '住所DataGridViewTextBoxColumn
        '
        Me.住所DataGridViewTextBoxColumn.DataPropertyName = "住所"
        Me.住所DataGridViewTextBoxColumn.HeaderText = "住所"
        Me.住所DataGridViewTextBoxColumn.Name = "住所DataGridViewTextBoxColumn"
        '
        '連絡先DataGridViewTextBoxColumn
        '
        Me.連絡先DataGridViewTextBoxColumn.DataPropertyName = "連絡先"
        Me.連絡先DataGridViewTextBoxColumn.HeaderText = "連絡先"
        Me.連絡先DataGridViewTextBoxColumn.Name = "連絡先DataGridViewTextBoxColumn"
        '
        '担当DataGridViewTextBoxColumn
        '
        Me.担当DataGridViewTextBoxColumn.DataPropertyName = "担当"
        Me.担当DataGridViewTextBoxColumn.HeaderText = "担当"
        Me.担当DataGridViewTextBoxColumn.Name = "担当DataGridViewTextBoxColumn"
        '
        'メールアドレスDataGridViewTextBoxColumn
        '
        Me.メールアドレスDataGridViewTextBoxColumn.DataPropertyName = "メールアドレス"
        Me.メールアドレスDataGridViewTextBoxColumn.HeaderText = "メールアドレス"
        Me.メールアドレスDataGridViewTextBoxColumn.Name = "メールアドレスDataGridViewTextBoxColumn"
        '
        'txt介護支援事業所担当
        '
        Me.txt介護支援事業所担当.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.介護支援事業者BindingSource, "担当", True))
        Me.txt介護支援事業所担当.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt介護支援事業所担当.Location = New System.Drawing.Point(657, 73)
        Me.txt介護支援事業所担当.Name = "txt介護支援事業所担当"
        Me.HelpProvider1.SetShowHelp(Me.txt介護支援事業所担当, True)
        Me.txt介護支援事業所担当.Size = New System.Drawing.Size(82, 19)
        Me.txt介護支援事業所担当.TabIndex = 24
        '
        'txtメールアドレス
        '
        Me.txtメールアドレス.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.介護支援事業者BindingSource, "メールアドレス", True))
        Me.txtメールアドレス.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtメールアドレス.Location = New System.Drawing.Point(393, 72)
        Me.txtメールアドレス.Name = "txtメールアドレス"
        Me.HelpProvider1.SetShowHelp(Me.txtメールアドレス, True)
        Me.txtメールアドレス.Size = New System.Drawing.Size(150, 19)
        Me.txtメールアドレス.TabIndex = 25
        '
        'txt介護支援事業者連絡先
        '
        Me.txt介護支援事業者連絡先.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.介護支援事業者BindingSource, "連絡先", True))
        Me.txt介護支援事業者連絡先.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt介護支援事業者連絡先.Location = New System.Drawing.Point(128, 72)
        Me.txt介護支援事業者連絡先.Mask = "99900-9990-0000"
        Me.txt介護支援事業者連絡先.Name = "txt介護支援事業者連絡先"
        Me.HelpProvider1.SetShowHelp(Me.txt介護支援事業者連絡先, True)
        Me.txt介護支援事業者連絡先.Size = New System.Drawing.Size(110, 19)
        Me.txt介護支援事業者連絡先.TabIndex = 26
        '
        'txt介護支援事業者住所
        '
        Me.txt介護支援事業者住所.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.介護支援事業者BindingSource, "住所", True))
        Me.txt介護支援事業者住所.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt介護支援事業者住所.Location = New System.Drawing.Point(393, 43)
        Me.txt介護支援事業者住所.Name = "txt介護支援事業者住所"
        Me.HelpProvider1.SetShowHelp(Me.txt介護支援事業者住所, True)
        Me.txt介護支援事業者住所.Size = New System.Drawing.Size(346, 19)
        Me.txt介護支援事業者住所.TabIndex = 27
        '
        'btn介護支援事業者郵便番号変換
        '
        Me.btn介護支援事業者郵便番号変換.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn介護支援事業者郵便番号変換.ForeColor = System.Drawing.Color.White
        Me.btn介護支援事業者郵便番号変換.Location = New System.Drawing.Point(203, 41)
        Me.btn介護支援事業者郵便番号変換.Name = "btn介護支援事業者郵便番号変換"
        Me.btn介護支援事業者郵便番号変換.Size = New System.Drawing.Size(184, 23)
        Me.btn介護支援事業者郵便番号変換.TabIndex = 28
        Me.btn介護支援事業者郵便番号変換.Text = "〒⇒所在地変換(都道府県名無）"
        Me.btn介護支援事業者郵便番号変換.UseVisualStyleBackColor = False
        '
        'txt介護支援事業者郵便番号
        '
        Me.txt介護支援事業者郵便番号.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.介護支援事業者BindingSource, "郵便番号", True))
        Me.txt介護支援事業者郵便番号.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt介護支援事業者郵便番号.Location = New System.Drawing.Point(128, 41)
        Me.txt介護支援事業者郵便番号.Mask = "000-0000"
        Me.txt介護支援事業者郵便番号.Name = "txt介護支援事業者郵便番号"
        Me.HelpProvider1.SetShowHelp(Me.txt介護支援事業者郵便番号, True)
        Me.txt介護支援事業者郵便番号.Size = New System.Drawing.Size(69, 19)
        Me.txt介護支援事業者郵便番号.TabIndex = 29
        '
        'txt介護支援事業所名
        '
        Me.txt介護支援事業所名.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.介護支援事業者BindingSource, "事業所名", True))
        Me.txt介護支援事業所名.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt介護支援事業所名.Location = New System.Drawing.Point(509, 14)
        Me.txt介護支援事業所名.Name = "txt介護支援事業所名"
        Me.HelpProvider1.SetShowHelp(Me.txt介護支援事業所名, True)
        Me.txt介護支援事業所名.Size = New System.Drawing.Size(150, 19)
        Me.txt介護支援事業所名.TabIndex = 30
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.Blue
        Me.Label10.Location = New System.Drawing.Point(336, 75)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(41, 12)
        Me.Label10.TabIndex = 22
        Me.Label10.Text = "E-Mail:"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.Color.Blue
        Me.Label11.Location = New System.Drawing.Point(605, 75)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(43, 12)
        Me.Label11.TabIndex = 21
        Me.Label11.Text = "担当者:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.Color.Blue
        Me.Label12.Location = New System.Drawing.Point(79, 76)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(43, 12)
        Me.Label12.TabIndex = 19
        Me.Label12.Text = "連絡先:"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.Color.Blue
        Me.Label13.Location = New System.Drawing.Point(71, 46)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(51, 12)
        Me.Label13.TabIndex = 20
        Me.Label13.Text = "住所　〒:"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.ForeColor = System.Drawing.Color.Blue
        Me.Label14.Location = New System.Drawing.Point(438, 17)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(55, 12)
        Me.Label14.TabIndex = 18
        Me.Label14.Text = "事業所名:"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.ForeColor = System.Drawing.Color.Blue
        Me.Label15.Location = New System.Drawing.Point(214, 17)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(67, 12)
        Me.Label15.TabIndex = 23
        Me.Label15.Text = "事業所番号:"
        '
        'tab介護スタッフ
        '
        Me.tab介護スタッフ.AutoScroll = True
        Me.tab介護スタッフ.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tab介護スタッフ.Controls.Add(Me.Panel15)
        Me.tab介護スタッフ.Controls.Add(Me.Panel14)
        Me.tab介護スタッフ.Controls.Add(Me.Label36)
        Me.tab介護スタッフ.Controls.Add(Me.Panel5)
        Me.tab介護スタッフ.Controls.Add(Me.Label49)
        Me.tab介護スタッフ.Controls.Add(Me.Panel4)
        Me.tab介護スタッフ.Location = New System.Drawing.Point(4, 22)
        Me.tab介護スタッフ.Name = "tab介護スタッフ"
        Me.tab介護スタッフ.Padding = New System.Windows.Forms.Padding(3)
        Me.HelpProvider1.SetShowHelp(Me.tab介護スタッフ, True)
        Me.tab介護スタッフ.Size = New System.Drawing.Size(826, 516)
        Me.tab介護スタッフ.TabIndex = 1
        Me.tab介護スタッフ.Text = "介護スタッフ"
        '
        'Panel15
        '
        Me.Panel15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel15.Controls.Add(Me.Label24)
        Me.Panel15.Location = New System.Drawing.Point(31, 449)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(455, 40)
        Me.Panel15.TabIndex = 6
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label24.Location = New System.Drawing.Point(14, 11)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(429, 15)
        Me.Label24.TabIndex = 0
        Me.Label24.Text = "記入要領、操作要領等がわからない場合は、「F1」キーを押して下さい。"
        '
        'Panel14
        '
        Me.Panel14.BackColor = System.Drawing.Color.Black
        Me.Panel14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel14.Location = New System.Drawing.Point(35, 453)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(455, 40)
        Me.Panel14.TabIndex = 6
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = System.Drawing.Color.Blue
        Me.Label36.ForeColor = System.Drawing.Color.White
        Me.Label36.Location = New System.Drawing.Point(51, 261)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(29, 12)
        Me.Label36.TabIndex = 5
        Me.Label36.Text = "就労"
        '
        'Panel5
        '
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel5.Controls.Add(Me.txt勤務時間帯終了)
        Me.Panel5.Controls.Add(Me.txt勤務時間帯開始)
        Me.Panel5.Controls.Add(Me.cbo実施年月)
        Me.Panel5.Controls.Add(Me.Panel8)
        Me.Panel5.Controls.Add(Me.Label70)
        Me.Panel5.Controls.Add(Me.Label44)
        Me.Panel5.Controls.Add(Me.GroupBox5)
        Me.Panel5.Controls.Add(Me.Label35)
        Me.Panel5.Controls.Add(Me.Label37)
        Me.Panel5.Controls.Add(Me.Panel9)
        Me.Panel5.Location = New System.Drawing.Point(30, 265)
        Me.Panel5.Name = "Panel5"
        Me.HelpProvider1.SetShowHelp(Me.Panel5, True)
        Me.Panel5.Size = New System.Drawing.Size(761, 163)
        Me.Panel5.TabIndex = 4
        '
        'txt勤務時間帯終了
        '
        Me.txt勤務時間帯終了.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.サービス実施者BindingSource, "勤務時間終了", True))
        Me.txt勤務時間帯終了.Location = New System.Drawing.Point(214, 112)
        Me.txt勤務時間帯終了.Name = "txt勤務時間帯終了"
        Me.HelpProvider1.SetShowHelp(Me.txt勤務時間帯終了, True)
        Me.txt勤務時間帯終了.Size = New System.Drawing.Size(75, 19)
        Me.txt勤務時間帯終了.TabIndex = 153
        Me.txt勤務時間帯終了.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'サービス実施者BindingSource
        '
        Me.サービス実施者BindingSource.DataMember = "サービス実施者"
        Me.サービス実施者BindingSource.DataSource = Me.わりあてーる体験版_H21FY_DataSet
        '
        'txt勤務時間帯開始
        '
        Me.txt勤務時間帯開始.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.サービス実施者BindingSource, "勤務時間開始", True))
        Me.txt勤務時間帯開始.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt勤務時間帯開始.Location = New System.Drawing.Point(109, 112)
        Me.txt勤務時間帯開始.Name = "txt勤務時間帯開始"
        Me.HelpProvider1.SetShowHelp(Me.txt勤務時間帯開始, True)
        Me.txt勤務時間帯開始.Size = New System.Drawing.Size(70, 19)
        Me.txt勤務時間帯開始.TabIndex = 152
        Me.txt勤務時間帯開始.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cbo実施年月
        '
        Me.cbo実施年月.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.サービス実施者BindingSource, "実施年月", True))
        Me.cbo実施年月.FormattingEnabled = True
        Me.cbo実施年月.Items.AddRange(New Object() {"H22.09", "H22.10", "H22.11", "H22.12", "H23.01", "H23.02", "H23.03", "H23.04", "H23.05", "H23.06", "H23.07", "H23.08", "H23.09", "H23.10", "H23.11", "H23.12", "H24.01", "H24.02", "H24.03", "H24.04", "H24.05", "H24.06", "H24.07", "H24.08", "H24.09", "H24.10", "H24.11", "H24.12", "H25.01", "H25.02", "H25.03", "H25.04", "H25.05", "H25.06", "H25.07", "H25.08", "H25.09", "H25.10", "H25.11", "H25.12", "H26.01", "H26.02", "H26.03", "H26.04", "H26.05", "H26.06", "H26.07", "H26.08", "H26.09", "H26.10", "H26.11", "H26.12", "H27.01", "H27.02", "H27.03", "H27.04", "H27.05", "H27.06", "H27.07", "H27.08", "H27.09", "", ""})
        Me.cbo実施年月.Location = New System.Drawing.Point(408, 42)
        Me.cbo実施年月.Name = "cbo実施年月"
        Me.HelpProvider1.SetShowHelp(Me.cbo実施年月, True)
        Me.cbo実施年月.Size = New System.Drawing.Size(80, 20)
        Me.cbo実施年月.TabIndex = 151
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Controls.Add(Me.Label40)
        Me.Panel8.Location = New System.Drawing.Point(345, 75)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(219, 41)
        Me.Panel8.TabIndex = 149
        '
        'Label40
        '
        Me.Label40.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label40.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.Black
        Me.Label40.Location = New System.Drawing.Point(8, 7)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(200, 26)
        Me.Label40.TabIndex = 148
        Me.Label40.Text = "実施年月は、介護スタッフ全員同じに" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "してください。"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(187, 119)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(17, 12)
        Me.Label70.TabIndex = 136
        Me.Label70.Text = "～"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.ForeColor = System.Drawing.Color.Blue
        Me.Label44.Location = New System.Drawing.Point(27, 119)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(67, 12)
        Me.Label44.TabIndex = 137
        Me.Label44.Text = "勤務時間帯:"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.chk出勤日日)
        Me.GroupBox5.Controls.Add(Me.chk出勤日土)
        Me.GroupBox5.Controls.Add(Me.chk出勤日月)
        Me.GroupBox5.Controls.Add(Me.chk出勤日金)
        Me.GroupBox5.Controls.Add(Me.chk出勤日木)
        Me.GroupBox5.Controls.Add(Me.chk出勤日水)
        Me.GroupBox5.Controls.Add(Me.chk出勤日火)
        Me.GroupBox5.Controls.Add(Me.Label34)
        Me.GroupBox5.Controls.Add(Me.Label33)
        Me.GroupBox5.Controls.Add(Me.Label32)
        Me.GroupBox5.Controls.Add(Me.Label31)
        Me.GroupBox5.Controls.Add(Me.Label30)
        Me.GroupBox5.Controls.Add(Me.Label29)
        Me.GroupBox5.Controls.Add(Me.Label28)
        Me.GroupBox5.Location = New System.Drawing.Point(106, 27)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(188, 54)
        Me.GroupBox5.TabIndex = 140
        Me.GroupBox5.TabStop = False
        '
        'chk出勤日日
        '
        Me.chk出勤日日.AutoSize = True
        Me.chk出勤日日.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Me.サービス実施者BindingSource, "出勤日日", True))
        Me.chk出勤日日.Location = New System.Drawing.Point(157, 30)
        Me.chk出勤日日.Name = "chk出勤日日"
        Me.HelpProvider1.SetShowHelp(Me.chk出勤日日, True)
        Me.chk出勤日日.Size = New System.Drawing.Size(15, 14)
        Me.chk出勤日日.TabIndex = 158
        Me.chk出勤日日.UseVisualStyleBackColor = True
        '
        'chk出勤日土
        '
        Me.chk出勤日土.AutoSize = True
        Me.chk出勤日土.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Me.サービス実施者BindingSource, "出勤日土", True))
        Me.chk出勤日土.Location = New System.Drawing.Point(135, 30)
        Me.chk出勤日土.Name = "chk出勤日土"
        Me.HelpProvider1.SetShowHelp(Me.chk出勤日土, True)
        Me.chk出勤日土.Size = New System.Drawing.Size(15, 14)
        Me.chk出勤日土.TabIndex = 158
        Me.chk出勤日土.UseVisualStyleBackColor = True
        '
        'chk出勤日月
        '
        Me.chk出勤日月.AutoSize = True
        Me.chk出勤日月.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Me.サービス実施者BindingSource, "出勤日月", True))
        Me.chk出勤日月.Location = New System.Drawing.Point(13, 30)
        Me.chk出勤日月.Name = "chk出勤日月"
        Me.HelpProvider1.SetShowHelp(Me.chk出勤日月, True)
        Me.chk出勤日月.Size = New System.Drawing.Size(15, 14)
        Me.chk出勤日月.TabIndex = 158
        Me.chk出勤日月.UseVisualStyleBackColor = True
        '
        'chk出勤日金
        '
        Me.chk出勤日金.AutoSize = True
        Me.chk出勤日金.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Me.サービス実施者BindingSource, "出勤日金", True))
        Me.chk出勤日金.Location = New System.Drawing.Point(112, 30)
        Me.chk出勤日金.Name = "chk出勤日金"
        Me.HelpProvider1.SetShowHelp(Me.chk出勤日金, True)
        Me.chk出勤日金.Size = New System.Drawing.Size(15, 14)
        Me.chk出勤日金.TabIndex = 158
        Me.chk出勤日金.UseVisualStyleBackColor = True
        '
        'chk出勤日木
        '
        Me.chk出勤日木.AutoSize = True
        Me.chk出勤日木.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Me.サービス実施者BindingSource, "出勤日木", True))
        Me.chk出勤日木.Location = New System.Drawing.Point(88, 30)
        Me.chk出勤日木.Name = "chk出勤日木"
        Me.HelpProvider1.SetShowHelp(Me.chk出勤日木, True)
        Me.chk出勤日木.Size = New System.Drawing.Size(15, 14)
        Me.chk出勤日木.TabIndex = 158
        Me.chk出勤日木.UseVisualStyleBackColor = True
        '
        'chk出勤日水
        '
        Me.chk出勤日水.AutoSize = True
        Me.chk出勤日水.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Me.サービス実施者BindingSource, "出勤日水", True))
        Me.chk出勤日水.Location = New System.Drawing.Point(63, 30)
        Me.chk出勤日水.Name = "chk出勤日水"
        Me.HelpProvider1.SetShowHelp(Me.chk出勤日水, True)
        Me.chk出勤日水.Size = New System.Drawing.Size(15, 14)
        Me.chk出勤日水.TabIndex = 158
        Me.chk出勤日水.UseVisualStyleBackColor = True
        '
        'chk出勤日火
        '
        Me.chk出勤日火.AutoSize = True
        Me.chk出勤日火.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Me.サービス実施者BindingSource, "出勤日火", True))
        Me.chk出勤日火.Location = New System.Drawing.Point(39, 30)
        Me.chk出勤日火.Name = "chk出勤日火"
        Me.HelpProvider1.SetShowHelp(Me.chk出勤日火, True)
        Me.chk出勤日火.Size = New System.Drawing.Size(15, 14)
        Me.chk出勤日火.TabIndex = 158
        Me.chk出勤日火.UseVisualStyleBackColor = True
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.ForeColor = System.Drawing.Color.Magenta
        Me.Label34.Location = New System.Drawing.Point(158, 15)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(17, 12)
        Me.Label34.TabIndex = 1
        Me.Label34.Text = "日"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.ForeColor = System.Drawing.Color.Blue
        Me.Label33.Location = New System.Drawing.Point(134, 15)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(17, 12)
        Me.Label33.TabIndex = 1
        Me.Label33.Text = "土"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(110, 15)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(17, 12)
        Me.Label32.TabIndex = 1
        Me.Label32.Text = "金"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(86, 15)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(17, 12)
        Me.Label31.TabIndex = 1
        Me.Label31.Text = "木"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(62, 15)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(17, 12)
        Me.Label30.TabIndex = 1
        Me.Label30.Text = "水"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(38, 15)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(17, 12)
        Me.Label29.TabIndex = 1
        Me.Label29.Text = "火"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(11, 15)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(17, 12)
        Me.Label28.TabIndex = 1
        Me.Label28.Text = "月"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.ForeColor = System.Drawing.Color.Blue
        Me.Label35.Location = New System.Drawing.Point(61, 53)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(43, 12)
        Me.Label35.TabIndex = 139
        Me.Label35.Text = "出勤日:"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.ForeColor = System.Drawing.Color.Blue
        Me.Label37.Location = New System.Drawing.Point(341, 45)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(55, 12)
        Me.Label37.TabIndex = 138
        Me.Label37.Text = "実施年月:"
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.Black
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel9.Location = New System.Drawing.Point(349, 79)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(219, 41)
        Me.Panel9.TabIndex = 149
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.BackColor = System.Drawing.Color.Blue
        Me.Label49.ForeColor = System.Drawing.Color.White
        Me.Label49.Location = New System.Drawing.Point(48, 20)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(41, 12)
        Me.Label49.TabIndex = 3
        Me.Label49.Text = "実施者"
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel4.Controls.Add(Me.txt生年月日スタッフ)
        Me.Panel4.Controls.Add(Me.txtFAX)
        Me.Panel4.Controls.Add(Me.txt実施者連絡先)
        Me.Panel4.Controls.Add(Me.btnサービス実施者年齢変換)
        Me.Panel4.Controls.Add(Me.Label25)
        Me.Panel4.Controls.Add(Me.txtスタッフ年齢)
        Me.Panel4.Controls.Add(Me.Label26)
        Me.Panel4.Controls.Add(Label27)
        Me.Panel4.Controls.Add(Me.cbo勤務形態)
        Me.Panel4.Controls.Add(Me.cbo資格)
        Me.Panel4.Controls.Add(Me.txt実施者メールアドレス)
        Me.Panel4.Controls.Add(Me.txt携帯電話番号)
        Me.Panel4.Controls.Add(Me.txt実施者住所)
        Me.Panel4.Controls.Add(Me.btnサービス実施者郵便番号変換)
        Me.Panel4.Controls.Add(Me.txt実施者郵便番号)
        Me.Panel4.Controls.Add(Me.txt実施者よみ)
        Me.Panel4.Controls.Add(Me.txt実施者氏名)
        Me.Panel4.Controls.Add(Me.txt実施者整理番号)
        Me.Panel4.Controls.Add(Me.Label9)
        Me.Panel4.Controls.Add(Me.Label17)
        Me.Panel4.Controls.Add(Me.Label16)
        Me.Panel4.Controls.Add(Me.Label18)
        Me.Panel4.Controls.Add(Me.Label19)
        Me.Panel4.Controls.Add(Me.Label23)
        Me.Panel4.Controls.Add(Me.Label20)
        Me.Panel4.Controls.Add(Me.Label22)
        Me.Panel4.Controls.Add(Me.Label21)
        Me.Panel4.Location = New System.Drawing.Point(28, 26)
        Me.Panel4.Name = "Panel4"
        Me.HelpProvider1.SetShowHelp(Me.Panel4, True)
        Me.Panel4.Size = New System.Drawing.Size(763, 213)
        Me.Panel4.TabIndex = 2
        '
        'txt生年月日スタッフ
        '
        Me.txt生年月日スタッフ.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.サービス実施者BindingSource, "生年月日", True))
        Me.txt生年月日スタッフ.Location = New System.Drawing.Point(331, 67)
        Me.txt生年月日スタッフ.Name = "txt生年月日スタッフ"
        Me.HelpProvider1.SetShowHelp(Me.txt生年月日スタッフ, True)
        Me.txt生年月日スタッフ.Size = New System.Drawing.Size(67, 19)
        Me.txt生年月日スタッフ.TabIndex = 172
        Me.txt生年月日スタッフ.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtFAX
        '
        Me.txtFAX.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.サービス実施者BindingSource, "Fax", True))
        Me.txtFAX.Location = New System.Drawing.Point(401, 145)
        Me.txtFAX.Name = "txtFAX"
        Me.HelpProvider1.SetShowHelp(Me.txtFAX, True)
        Me.txtFAX.Size = New System.Drawing.Size(90, 19)
        Me.txtFAX.TabIndex = 171
        '
        'txt実施者連絡先
        '
        Me.txt実施者連絡先.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.サービス実施者BindingSource, "連絡先", True))
        Me.txt実施者連絡先.Location = New System.Drawing.Point(116, 147)
        Me.txt実施者連絡先.Name = "txt実施者連絡先"
        Me.HelpProvider1.SetShowHelp(Me.txt実施者連絡先, True)
        Me.txt実施者連絡先.Size = New System.Drawing.Size(90, 19)
        Me.txt実施者連絡先.TabIndex = 171
        '
        'btnサービス実施者年齢変換
        '
        Me.btnサービス実施者年齢変換.BackColor = System.Drawing.Color.Lime
        Me.btnサービス実施者年齢変換.Location = New System.Drawing.Point(403, 62)
        Me.btnサービス実施者年齢変換.Name = "btnサービス実施者年齢変換"
        Me.btnサービス実施者年齢変換.Size = New System.Drawing.Size(128, 25)
        Me.btnサービス実施者年齢変換.TabIndex = 157
        Me.btnサービス実施者年齢変換.Text = "生年月日⇒年齢"
        Me.btnサービス実施者年齢変換.UseVisualStyleBackColor = False
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Blue
        Me.Label25.Location = New System.Drawing.Point(579, 67)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(27, 13)
        Me.Label25.TabIndex = 156
        Me.Label25.Text = "歳）"
        '
        'txtスタッフ年齢
        '
        Me.txtスタッフ年齢.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.サービス実施者BindingSource, "年齢", True))
        Me.txtスタッフ年齢.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtスタッフ年齢.Location = New System.Drawing.Point(548, 64)
        Me.txtスタッフ年齢.Name = "txtスタッフ年齢"
        Me.HelpProvider1.SetShowHelp(Me.txtスタッフ年齢, True)
        Me.txtスタッフ年齢.Size = New System.Drawing.Size(31, 19)
        Me.txtスタッフ年齢.TabIndex = 158
        Me.txtスタッフ年齢.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Blue
        Me.Label26.Location = New System.Drawing.Point(537, 67)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(11, 13)
        Me.Label26.TabIndex = 155
        Me.Label26.Text = "("
        '
        'cbo勤務形態
        '
        Me.cbo勤務形態.AutoCompleteCustomSource.AddRange(New String() {"職員", "常勤ホームヘルパー", "契約職員", "非常勤ホームヘルパー", "アルバイト", "パート"})
        Me.cbo勤務形態.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.サービス実施者BindingSource, "勤務形態", True))
        Me.cbo勤務形態.Items.AddRange(New Object() {"職員", "常勤ホームヘルパー", "契約職員", "非常勤ホームヘルパー", "アルバイト", "パート"})
        Me.cbo勤務形態.Location = New System.Drawing.Point(527, 22)
        Me.cbo勤務形態.Name = "cbo勤務形態"
        Me.HelpProvider1.SetShowHelp(Me.cbo勤務形態, True)
        Me.cbo勤務形態.Size = New System.Drawing.Size(148, 20)
        Me.cbo勤務形態.TabIndex = 159
        '
        'cbo資格
        '
        Me.cbo資格.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.サービス実施者BindingSource, "資格", True))
        Me.cbo資格.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cbo資格.Items.AddRange(New Object() {"介護福祉士", "社会福祉士", "正看護師", "准看護士", "ホームヘルパー1級", "ホームヘルパー2級"})
        Me.cbo資格.Location = New System.Drawing.Point(326, 25)
        Me.cbo資格.Name = "cbo資格"
        Me.HelpProvider1.SetShowHelp(Me.cbo資格, True)
        Me.cbo資格.Size = New System.Drawing.Size(111, 20)
        Me.cbo資格.TabIndex = 160
        '
        'txt実施者メールアドレス
        '
        Me.txt実施者メールアドレス.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.サービス実施者BindingSource, "メールアドレス", True))
        Me.txt実施者メールアドレス.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt実施者メールアドレス.Location = New System.Drawing.Point(399, 172)
        Me.txt実施者メールアドレス.Name = "txt実施者メールアドレス"
        Me.HelpProvider1.SetShowHelp(Me.txt実施者メールアドレス, True)
        Me.txt実施者メールアドレス.Size = New System.Drawing.Size(171, 19)
        Me.txt実施者メールアドレス.TabIndex = 162
        Me.ToolTip1.SetToolTip(Me.txt実施者メールアドレス, "「体験版」では、自パソコンのメールアドレスを入力してください。")
        '
        'txt携帯電話番号
        '
        Me.txt携帯電話番号.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.サービス実施者BindingSource, "携帯電話番号", True))
        Me.txt携帯電話番号.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt携帯電話番号.Location = New System.Drawing.Point(116, 172)
        Me.txt携帯電話番号.Mask = "000-0000-0000"
        Me.txt携帯電話番号.Name = "txt携帯電話番号"
        Me.HelpProvider1.SetShowHelp(Me.txt携帯電話番号, True)
        Me.txt携帯電話番号.Size = New System.Drawing.Size(90, 19)
        Me.txt携帯電話番号.TabIndex = 164
        '
        'txt実施者住所
        '
        Me.txt実施者住所.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.サービス実施者BindingSource, "住所", True))
        Me.txt実施者住所.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt実施者住所.Location = New System.Drawing.Point(387, 107)
        Me.txt実施者住所.Name = "txt実施者住所"
        Me.HelpProvider1.SetShowHelp(Me.txt実施者住所, True)
        Me.txt実施者住所.Size = New System.Drawing.Size(298, 19)
        Me.txt実施者住所.TabIndex = 166
        '
        'btnサービス実施者郵便番号変換
        '
        Me.btnサービス実施者郵便番号変換.BackColor = System.Drawing.Color.Purple
        Me.btnサービス実施者郵便番号変換.ForeColor = System.Drawing.Color.White
        Me.btnサービス実施者郵便番号変換.Location = New System.Drawing.Point(186, 105)
        Me.btnサービス実施者郵便番号変換.Name = "btnサービス実施者郵便番号変換"
        Me.btnサービス実施者郵便番号変換.Size = New System.Drawing.Size(194, 27)
        Me.btnサービス実施者郵便番号変換.TabIndex = 153
        Me.btnサービス実施者郵便番号変換.Text = "〒⇒所在地変換(道府県名無）"
        Me.btnサービス実施者郵便番号変換.UseVisualStyleBackColor = False
        '
        'txt実施者郵便番号
        '
        Me.txt実施者郵便番号.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.サービス実施者BindingSource, "郵便番号", True))
        Me.txt実施者郵便番号.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt実施者郵便番号.Location = New System.Drawing.Point(116, 107)
        Me.txt実施者郵便番号.Mask = "000-0000"
        Me.txt実施者郵便番号.Name = "txt実施者郵便番号"
        Me.HelpProvider1.SetShowHelp(Me.txt実施者郵便番号, True)
        Me.txt実施者郵便番号.Size = New System.Drawing.Size(65, 19)
        Me.txt実施者郵便番号.TabIndex = 167
        '
        'txt実施者よみ
        '
        Me.txt実施者よみ.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.サービス実施者BindingSource, "よみ", True))
        Me.txt実施者よみ.ImeMode = System.Windows.Forms.ImeMode.Katakana
        Me.txt実施者よみ.Location = New System.Drawing.Point(116, 48)
        Me.txt実施者よみ.Name = "txt実施者よみ"
        Me.HelpProvider1.SetShowHelp(Me.txt実施者よみ, True)
        Me.txt実施者よみ.Size = New System.Drawing.Size(130, 19)
        Me.txt実施者よみ.TabIndex = 168
        '
        'txt実施者氏名
        '
        Me.txt実施者氏名.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.サービス実施者BindingSource, "氏名", True))
        Me.txt実施者氏名.Font = New System.Drawing.Font("HG正楷書体-PRO", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt実施者氏名.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt実施者氏名.Location = New System.Drawing.Point(116, 66)
        Me.txt実施者氏名.Name = "txt実施者氏名"
        Me.HelpProvider1.SetShowHelp(Me.txt実施者氏名, True)
        Me.txt実施者氏名.Size = New System.Drawing.Size(130, 26)
        Me.txt実施者氏名.TabIndex = 169
        '
        'txt実施者整理番号
        '
        Me.txt実施者整理番号.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.サービス実施者BindingSource, "整理番号", True))
        Me.txt実施者整理番号.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt実施者整理番号.Location = New System.Drawing.Point(116, 25)
        Me.txt実施者整理番号.Name = "txt実施者整理番号"
        Me.HelpProvider1.SetShowHelp(Me.txt実施者整理番号, True)
        Me.txt実施者整理番号.Size = New System.Drawing.Size(37, 19)
        Me.txt実施者整理番号.TabIndex = 170
        Me.txt実施者整理番号.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.Blue
        Me.Label9.Location = New System.Drawing.Point(366, 150)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(26, 12)
        Me.Label9.TabIndex = 145
        Me.Label9.Text = "Fax:"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.ForeColor = System.Drawing.Color.Blue
        Me.Label17.Location = New System.Drawing.Point(31, 175)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(79, 12)
        Me.Label17.TabIndex = 141
        Me.Label17.Text = "携帯電話番号:"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.ForeColor = System.Drawing.Color.Blue
        Me.Label16.Location = New System.Drawing.Point(352, 177)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(41, 12)
        Me.Label16.TabIndex = 142
        Me.Label16.Text = "E-Mail:"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.ForeColor = System.Drawing.Color.Blue
        Me.Label18.Location = New System.Drawing.Point(87, 150)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(23, 12)
        Me.Label18.TabIndex = 143
        Me.Label18.Text = "Tel:"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.ForeColor = System.Drawing.Color.Blue
        Me.Label19.Location = New System.Drawing.Point(51, 112)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(59, 12)
        Me.Label19.TabIndex = 150
        Me.Label19.Text = "　〒　住所:"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.ForeColor = System.Drawing.Color.Blue
        Me.Label23.Location = New System.Drawing.Point(466, 29)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(55, 12)
        Me.Label23.TabIndex = 151
        Me.Label23.Text = "勤務形態:"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.ForeColor = System.Drawing.Color.Blue
        Me.Label20.Location = New System.Drawing.Point(79, 66)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(31, 12)
        Me.Label20.TabIndex = 152
        Me.Label20.Text = "氏名:"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.ForeColor = System.Drawing.Color.Blue
        Me.Label22.Location = New System.Drawing.Point(289, 29)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(31, 12)
        Me.Label22.TabIndex = 147
        Me.Label22.Text = "資格:"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.ForeColor = System.Drawing.Color.Blue
        Me.Label21.Location = New System.Drawing.Point(55, 30)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(55, 12)
        Me.Label21.TabIndex = 149
        Me.Label21.Text = "整理番号:"
        '
        'tab利用者
        '
        Me.tab利用者.AutoScroll = True
        Me.tab利用者.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tab利用者.Controls.Add(Me.Panel18)
        Me.tab利用者.Controls.Add(Me.Panel19)
        Me.tab利用者.Controls.Add(Me.Panel7)
        Me.tab利用者.Controls.Add(Me.Label38)
        Me.tab利用者.Controls.Add(Me.Panel6)
        Me.tab利用者.Location = New System.Drawing.Point(4, 22)
        Me.tab利用者.Name = "tab利用者"
        Me.tab利用者.Size = New System.Drawing.Size(826, 516)
        Me.tab利用者.TabIndex = 2
        Me.tab利用者.Text = "利用者"
        '
        'Panel18
        '
        Me.Panel18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel18.Controls.Add(Me.Label43)
        Me.Panel18.Location = New System.Drawing.Point(15, 471)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(399, 33)
        Me.Panel18.TabIndex = 155
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label43.Location = New System.Drawing.Point(7, 10)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(377, 13)
        Me.Label43.TabIndex = 0
        Me.Label43.Text = "記入要領、操作要領等がわからない場合は、「F1」キーを押して下さい。"
        '
        'Panel19
        '
        Me.Panel19.BackColor = System.Drawing.Color.Black
        Me.Panel19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel19.Location = New System.Drawing.Point(19, 475)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(399, 33)
        Me.Panel19.TabIndex = 154
        '
        'Panel7
        '
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel7.Controls.Add(Me.txt時間帯開始)
        Me.Panel7.Controls.Add(Me.txt時間帯終了)
        Me.Panel7.Controls.Add(Me.Panel10)
        Me.Panel7.Controls.Add(Me.btn担当者割当)
        Me.Panel7.Controls.Add(Me.cbo依頼元)
        Me.Panel7.Controls.Add(Me.Label58)
        Me.Panel7.Controls.Add(Me.Label77)
        Me.Panel7.Controls.Add(Me.txt実施年月1)
        Me.Panel7.Controls.Add(Me.Label78)
        Me.Panel7.Controls.Add(Me.サービス種別)
        Me.Panel7.Controls.Add(Me.Label80)
        Me.Panel7.Controls.Add(Me.txtサービス内容)
        Me.Panel7.Controls.Add(Me.Label81)
        Me.Panel7.Controls.Add(Me.Label82)
        Me.Panel7.Controls.Add(Me.GroupBox10)
        Me.Panel7.Controls.Add(Me.Label90)
        Me.Panel7.Controls.Add(Me.Panel11)
        Me.Panel7.Location = New System.Drawing.Point(15, 328)
        Me.Panel7.Name = "Panel7"
        Me.HelpProvider1.SetShowHelp(Me.Panel7, True)
        Me.Panel7.Size = New System.Drawing.Size(783, 137)
        Me.Panel7.TabIndex = 6
        '
        'txt時間帯開始
        '
        Me.txt時間帯開始.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.サービス受給者BindingSource, "開始", True))
        Me.txt時間帯開始.Location = New System.Drawing.Point(355, 62)
        Me.txt時間帯開始.Name = "txt時間帯開始"
        Me.HelpProvider1.SetShowHelp(Me.txt時間帯開始, True)
        Me.txt時間帯開始.Size = New System.Drawing.Size(57, 19)
        Me.txt時間帯開始.TabIndex = 133
        Me.txt時間帯開始.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'サービス受給者BindingSource
        '
        Me.サービス受給者BindingSource.DataMember = "サービス受給者"
        Me.サービス受給者BindingSource.DataSource = Me.わりあてーる体験版_H21FY_DataSet
        '
        'txt時間帯終了
        '
        Me.txt時間帯終了.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.サービス受給者BindingSource, "終了", True))
        Me.txt時間帯終了.Location = New System.Drawing.Point(451, 62)
        Me.txt時間帯終了.Name = "txt時間帯終了"
        Me.HelpProvider1.SetShowHelp(Me.txt時間帯終了, True)
        Me.txt時間帯終了.Size = New System.Drawing.Size(54, 19)
        Me.txt時間帯終了.TabIndex = 149
        Me.txt時間帯終了.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel10.Controls.Add(Me.Label56)
        Me.Panel10.Location = New System.Drawing.Point(596, 40)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(166, 37)
        Me.Panel10.TabIndex = 148
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label56.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label56.ForeColor = System.Drawing.Color.Black
        Me.Label56.Location = New System.Drawing.Point(9, 4)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(151, 26)
        Me.Label56.TabIndex = 146
        Me.Label56.Text = "介護スタッフと同じ実施年月" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "にしてください。"
        '
        'btn担当者割当
        '
        Me.btn担当者割当.BackColor = System.Drawing.Color.Blue
        Me.btn担当者割当.ForeColor = System.Drawing.Color.White
        Me.btn担当者割当.Location = New System.Drawing.Point(621, 93)
        Me.btn担当者割当.Name = "btn担当者割当"
        Me.btn担当者割当.Size = New System.Drawing.Size(125, 34)
        Me.btn担当者割当.TabIndex = 147
        Me.btn担当者割当.Text = "担当者割当へ"
        Me.btn担当者割当.UseVisualStyleBackColor = False
        '
        'cbo依頼元
        '
        Me.cbo依頼元.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.サービス受給者BindingSource, "依頼元", True))
        Me.cbo依頼元.DisplayMember = "事業所名"
        Me.cbo依頼元.FormattingEnabled = True
        Me.cbo依頼元.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cbo依頼元.Location = New System.Drawing.Point(97, 93)
        Me.cbo依頼元.Name = "cbo依頼元"
        Me.HelpProvider1.SetShowHelp(Me.cbo依頼元, True)
        Me.cbo依頼元.Size = New System.Drawing.Size(258, 20)
        Me.cbo依頼元.TabIndex = 144
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.ForeColor = System.Drawing.Color.Blue
        Me.Label58.Location = New System.Drawing.Point(48, 96)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(43, 12)
        Me.Label58.TabIndex = 136
        Me.Label58.Text = "依頼元:"
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Location = New System.Drawing.Point(421, 65)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(17, 12)
        Me.Label77.TabIndex = 138
        Me.Label77.Text = "～"
        '
        'txt実施年月1
        '
        Me.txt実施年月1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.サービス受給者BindingSource, "実施年月", True))
        Me.txt実施年月1.Location = New System.Drawing.Point(652, 12)
        Me.txt実施年月1.Name = "txt実施年月1"
        Me.txt実施年月1.Size = New System.Drawing.Size(62, 19)
        Me.txt実施年月1.TabIndex = 141
        Me.txt実施年月1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.ForeColor = System.Drawing.Color.Blue
        Me.Label78.Location = New System.Drawing.Point(594, 15)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(55, 12)
        Me.Label78.TabIndex = 132
        Me.Label78.Text = "実施年月:"
        '
        'サービス種別
        '
        Me.サービス種別.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.サービス受給者BindingSource, "種類", True))
        Me.サービス種別.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.サービス種別.Location = New System.Drawing.Point(97, 12)
        Me.サービス種別.Name = "サービス種別"
        Me.サービス種別.Size = New System.Drawing.Size(24, 19)
        Me.サービス種別.TabIndex = 143
        Me.サービス種別.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.ForeColor = System.Drawing.Color.Blue
        Me.Label80.Location = New System.Drawing.Point(20, 15)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(68, 12)
        Me.Label80.TabIndex = 134
        Me.Label80.Text = "サービス種別:"
        '
        'txtサービス内容
        '
        Me.txtサービス内容.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.サービス受給者BindingSource, "サービス内容", True))
        Me.txtサービス内容.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtサービス内容.Location = New System.Drawing.Point(215, 12)
        Me.txtサービス内容.Name = "txtサービス内容"
        Me.HelpProvider1.SetShowHelp(Me.txtサービス内容, True)
        Me.txtサービス内容.Size = New System.Drawing.Size(182, 19)
        Me.txtサービス内容.TabIndex = 140
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.ForeColor = System.Drawing.Color.Blue
        Me.Label81.Location = New System.Drawing.Point(141, 15)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(68, 12)
        Me.Label81.TabIndex = 135
        Me.Label81.Text = "サービス内容:"
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.ForeColor = System.Drawing.Color.Blue
        Me.Label82.Location = New System.Drawing.Point(299, 65)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(43, 12)
        Me.Label82.TabIndex = 133
        Me.Label82.Text = "時間帯:"
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.chk利用日日)
        Me.GroupBox10.Controls.Add(Me.Label83)
        Me.GroupBox10.Controls.Add(Me.chk利用日土)
        Me.GroupBox10.Controls.Add(Me.Label84)
        Me.GroupBox10.Controls.Add(Me.chk利用日金)
        Me.GroupBox10.Controls.Add(Me.Label85)
        Me.GroupBox10.Controls.Add(Me.chk利用日木)
        Me.GroupBox10.Controls.Add(Me.Label86)
        Me.GroupBox10.Controls.Add(Me.chk利用日水)
        Me.GroupBox10.Controls.Add(Me.Label87)
        Me.GroupBox10.Controls.Add(Me.chk利用日火)
        Me.GroupBox10.Controls.Add(Me.Label88)
        Me.GroupBox10.Controls.Add(Me.chk利用日月)
        Me.GroupBox10.Controls.Add(Me.Label89)
        Me.GroupBox10.Location = New System.Drawing.Point(97, 40)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(252, 53)
        Me.GroupBox10.TabIndex = 145
        Me.GroupBox10.TabStop = False
        '
        'chk利用日日
        '
        Me.chk利用日日.AutoSize = True
        Me.chk利用日日.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Me.サービス受給者BindingSource, "利用日日", True))
        Me.chk利用日日.Location = New System.Drawing.Point(159, 30)
        Me.chk利用日日.Name = "chk利用日日"
        Me.chk利用日日.Size = New System.Drawing.Size(15, 14)
        Me.chk利用日日.TabIndex = 132
        Me.chk利用日日.UseVisualStyleBackColor = True
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.ForeColor = System.Drawing.Color.Magenta
        Me.Label83.Location = New System.Drawing.Point(158, 15)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(17, 12)
        Me.Label83.TabIndex = 1
        Me.Label83.Text = "日"
        '
        'chk利用日土
        '
        Me.chk利用日土.AutoSize = True
        Me.chk利用日土.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Me.サービス受給者BindingSource, "利用日土", True))
        Me.chk利用日土.Location = New System.Drawing.Point(136, 30)
        Me.chk利用日土.Name = "chk利用日土"
        Me.chk利用日土.Size = New System.Drawing.Size(15, 14)
        Me.chk利用日土.TabIndex = 132
        Me.chk利用日土.UseVisualStyleBackColor = True
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Location = New System.Drawing.Point(134, 15)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(17, 12)
        Me.Label84.TabIndex = 1
        Me.Label84.Text = "土"
        '
        'chk利用日金
        '
        Me.chk利用日金.AutoSize = True
        Me.chk利用日金.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Me.サービス受給者BindingSource, "利用日金", True))
        Me.chk利用日金.Location = New System.Drawing.Point(112, 30)
        Me.chk利用日金.Name = "chk利用日金"
        Me.chk利用日金.Size = New System.Drawing.Size(15, 14)
        Me.chk利用日金.TabIndex = 132
        Me.chk利用日金.UseVisualStyleBackColor = True
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Location = New System.Drawing.Point(110, 15)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(17, 12)
        Me.Label85.TabIndex = 1
        Me.Label85.Text = "金"
        '
        'chk利用日木
        '
        Me.chk利用日木.AutoSize = True
        Me.chk利用日木.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Me.サービス受給者BindingSource, "利用日木", True))
        Me.chk利用日木.Location = New System.Drawing.Point(88, 30)
        Me.chk利用日木.Name = "chk利用日木"
        Me.chk利用日木.Size = New System.Drawing.Size(15, 14)
        Me.chk利用日木.TabIndex = 132
        Me.chk利用日木.UseVisualStyleBackColor = True
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Location = New System.Drawing.Point(86, 15)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(17, 12)
        Me.Label86.TabIndex = 1
        Me.Label86.Text = "木"
        '
        'chk利用日水
        '
        Me.chk利用日水.AutoSize = True
        Me.chk利用日水.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Me.サービス受給者BindingSource, "利用日水", True))
        Me.chk利用日水.Location = New System.Drawing.Point(64, 30)
        Me.chk利用日水.Name = "chk利用日水"
        Me.chk利用日水.Size = New System.Drawing.Size(15, 14)
        Me.chk利用日水.TabIndex = 132
        Me.chk利用日水.UseVisualStyleBackColor = True
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Location = New System.Drawing.Point(62, 15)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(17, 12)
        Me.Label87.TabIndex = 1
        Me.Label87.Text = "水"
        '
        'chk利用日火
        '
        Me.chk利用日火.AutoSize = True
        Me.chk利用日火.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Me.サービス受給者BindingSource, "利用日火", True))
        Me.chk利用日火.Location = New System.Drawing.Point(40, 30)
        Me.chk利用日火.Name = "chk利用日火"
        Me.chk利用日火.Size = New System.Drawing.Size(15, 14)
        Me.chk利用日火.TabIndex = 132
        Me.chk利用日火.UseVisualStyleBackColor = True
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Location = New System.Drawing.Point(38, 15)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(17, 12)
        Me.Label88.TabIndex = 1
        Me.Label88.Text = "火"
        '
        'chk利用日月
        '
        Me.chk利用日月.AutoSize = True
        Me.chk利用日月.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Me.サービス受給者BindingSource, "利用日月", True))
        Me.chk利用日月.Location = New System.Drawing.Point(13, 30)
        Me.chk利用日月.Name = "chk利用日月"
        Me.chk利用日月.Size = New System.Drawing.Size(15, 14)
        Me.chk利用日月.TabIndex = 132
        Me.chk利用日月.UseVisualStyleBackColor = True
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Location = New System.Drawing.Point(11, 15)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(17, 12)
        Me.Label89.TabIndex = 1
        Me.Label89.Text = "月"
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.ForeColor = System.Drawing.Color.Blue
        Me.Label90.Location = New System.Drawing.Point(52, 66)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(43, 12)
        Me.Label90.TabIndex = 137
        Me.Label90.Text = "利用日:"
        '
        'Panel11
        '
        Me.Panel11.BackColor = System.Drawing.Color.Black
        Me.Panel11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel11.Location = New System.Drawing.Point(600, 44)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(166, 37)
        Me.Panel11.TabIndex = 148
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.BackColor = System.Drawing.Color.Blue
        Me.Label38.ForeColor = System.Drawing.Color.White
        Me.Label38.Location = New System.Drawing.Point(30, 10)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(41, 12)
        Me.Label38.TabIndex = 5
        Me.Label38.Text = "利用者"
        '
        'Panel6
        '
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel6.Controls.Add(Me.txt受給者生年月日)
        Me.Panel6.Controls.Add(Me.rdo被保険者類別第3号)
        Me.Panel6.Controls.Add(Me.DataGridView1)
        Me.Panel6.Controls.Add(Me.btnMap)
        Me.Panel6.Controls.Add(Me.GroupBox8)
        Me.Panel6.Controls.Add(Me.flm性別)
        Me.Panel6.Controls.Add(Me.rdo被保険者類別第2号)
        Me.Panel6.Controls.Add(Me.rdo被保険者類別第1号)
        Me.Panel6.Controls.Add(Me.btnサービス受給者年齢変換)
        Me.Panel6.Controls.Add(Me.Label53)
        Me.Panel6.Controls.Add(Me.txt利用者年齢)
        Me.Panel6.Controls.Add(Me.Label54)
        Me.Panel6.Controls.Add(Label55)
        Me.Panel6.Controls.Add(Me.cbo介護の種類)
        Me.Panel6.Controls.Add(Me.cbo要介護区分)
        Me.Panel6.Controls.Add(Me.txt保険者名)
        Me.Panel6.Controls.Add(Me.txt被保険者番号)
        Me.Panel6.Controls.Add(Me.txt保険者番号)
        Me.Panel6.Controls.Add(Me.txt連絡先)
        Me.Panel6.Controls.Add(Me.txt住所)
        Me.Panel6.Controls.Add(Me.btnサービス受給者郵便番号変換)
        Me.Panel6.Controls.Add(Me.txt受給者郵便番号)
        Me.Panel6.Controls.Add(Me.txtよみ)
        Me.Panel6.Controls.Add(Me.txt受給者氏名)
        Me.Panel6.Controls.Add(Me.Label64)
        Me.Panel6.Controls.Add(Me.Label67)
        Me.Panel6.Controls.Add(Me.txt整理番号)
        Me.Panel6.Controls.Add(Me.Label66)
        Me.Panel6.Controls.Add(Me.Label60)
        Me.Panel6.Controls.Add(Me.Label68)
        Me.Panel6.Controls.Add(Me.Label61)
        Me.Panel6.Controls.Add(Me.Label62)
        Me.Panel6.Controls.Add(Me.Label63)
        Me.Panel6.Controls.Add(Me.Label65)
        Me.Panel6.Location = New System.Drawing.Point(15, 15)
        Me.Panel6.Name = "Panel6"
        Me.HelpProvider1.SetShowHelp(Me.Panel6, True)
        Me.Panel6.Size = New System.Drawing.Size(797, 306)
        Me.Panel6.TabIndex = 4
        '
        'txt受給者生年月日
        '
        Me.txt受給者生年月日.Location = New System.Drawing.Point(407, 82)
        Me.txt受給者生年月日.Name = "txt受給者生年月日"
        Me.HelpProvider1.SetShowHelp(Me.txt受給者生年月日, True)
        Me.txt受給者生年月日.Size = New System.Drawing.Size(71, 19)
        Me.txt受給者生年月日.TabIndex = 169
        '
        'rdo被保険者類別第3号
        '
        Me.rdo被保険者類別第3号.AutoSize = True
        Me.rdo被保険者類別第3号.ForeColor = System.Drawing.Color.Blue
        Me.rdo被保険者類別第3号.Location = New System.Drawing.Point(315, 43)
        Me.rdo被保険者類別第3号.Name = "rdo被保険者類別第3号"
        Me.rdo被保険者類別第3号.Size = New System.Drawing.Size(53, 16)
        Me.rdo被保険者類別第3号.TabIndex = 168
        Me.rdo被保険者類別第3号.TabStop = True
        Me.rdo被保険者類別第3号.Text = "第3号"
        Me.rdo被保険者類別第3号.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(97, 186)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowTemplate.Height = 21
        Me.DataGridView1.Size = New System.Drawing.Size(500, 105)
        Me.DataGridView1.TabIndex = 167
        '
        'btnMap
        '
        Me.btnMap.Location = New System.Drawing.Point(196, 154)
        Me.btnMap.Name = "btnMap"
        Me.btnMap.Size = New System.Drawing.Size(90, 27)
        Me.btnMap.TabIndex = 165
        Me.btnMap.Text = "マップ表示"
        Me.btnMap.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.txt認定有効期間終了)
        Me.GroupBox8.Controls.Add(Me.Label69)
        Me.GroupBox8.Controls.Add(Me.txt認定有効期間開始)
        Me.GroupBox8.Controls.Add(Me.Label57)
        Me.GroupBox8.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox8.Location = New System.Drawing.Point(642, 71)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(140, 74)
        Me.GroupBox8.TabIndex = 164
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "認定有効期間"
        '
        'txt認定有効期間終了
        '
        Me.txt認定有効期間終了.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.サービス受給者BindingSource, "認定有効期間終了", True))
        Me.txt認定有効期間終了.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt認定有効期間終了.Location = New System.Drawing.Point(61, 44)
        Me.txt認定有効期間終了.Name = "txt認定有効期間終了"
        Me.HelpProvider1.SetShowHelp(Me.txt認定有効期間終了, True)
        Me.txt認定有効期間終了.Size = New System.Drawing.Size(68, 19)
        Me.txt認定有効期間終了.TabIndex = 1
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(20, 48)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(31, 12)
        Me.Label69.TabIndex = 0
        Me.Label69.Text = "終了:"
        '
        'txt認定有効期間開始
        '
        Me.txt認定有効期間開始.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.サービス受給者BindingSource, "認定有効期間開始", True))
        Me.txt認定有効期間開始.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt認定有効期間開始.Location = New System.Drawing.Point(61, 19)
        Me.txt認定有効期間開始.Name = "txt認定有効期間開始"
        Me.HelpProvider1.SetShowHelp(Me.txt認定有効期間開始, True)
        Me.txt認定有効期間開始.Size = New System.Drawing.Size(68, 19)
        Me.txt認定有効期間開始.TabIndex = 1
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(20, 23)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(31, 12)
        Me.Label57.TabIndex = 0
        Me.Label57.Text = "開始:"
        '
        'flm性別
        '
        Me.flm性別.Controls.Add(Me.rdo女)
        Me.flm性別.Controls.Add(Me.rdo男)
        Me.flm性別.ForeColor = System.Drawing.Color.Blue
        Me.flm性別.Location = New System.Drawing.Point(237, 68)
        Me.flm性別.Name = "flm性別"
        Me.flm性別.Size = New System.Drawing.Size(104, 46)
        Me.flm性別.TabIndex = 163
        Me.flm性別.TabStop = False
        Me.flm性別.Text = "　性別"
        '
        'rdo女
        '
        Me.rdo女.AutoSize = True
        Me.rdo女.Location = New System.Drawing.Point(64, 17)
        Me.rdo女.Name = "rdo女"
        Me.rdo女.Size = New System.Drawing.Size(35, 16)
        Me.rdo女.TabIndex = 1
        Me.rdo女.TabStop = True
        Me.rdo女.Text = "女"
        Me.rdo女.UseVisualStyleBackColor = True
        '
        'rdo男
        '
        Me.rdo男.AutoSize = True
        Me.rdo男.Location = New System.Drawing.Point(15, 17)
        Me.rdo男.Name = "rdo男"
        Me.rdo男.Size = New System.Drawing.Size(35, 16)
        Me.rdo男.TabIndex = 0
        Me.rdo男.TabStop = True
        Me.rdo男.Text = "男"
        Me.rdo男.UseVisualStyleBackColor = True
        '
        'rdo被保険者類別第2号
        '
        Me.rdo被保険者類別第2号.AutoSize = True
        Me.rdo被保険者類別第2号.ForeColor = System.Drawing.Color.Blue
        Me.rdo被保険者類別第2号.Location = New System.Drawing.Point(263, 44)
        Me.rdo被保険者類別第2号.Name = "rdo被保険者類別第2号"
        Me.rdo被保険者類別第2号.Size = New System.Drawing.Size(53, 16)
        Me.rdo被保険者類別第2号.TabIndex = 162
        Me.rdo被保険者類別第2号.TabStop = True
        Me.rdo被保険者類別第2号.Text = "第2号"
        Me.rdo被保険者類別第2号.UseVisualStyleBackColor = True
        '
        'rdo被保険者類別第1号
        '
        Me.rdo被保険者類別第1号.AutoSize = True
        Me.rdo被保険者類別第1号.Location = New System.Drawing.Point(210, 44)
        Me.rdo被保険者類別第1号.Name = "rdo被保険者類別第1号"
        Me.rdo被保険者類別第1号.Size = New System.Drawing.Size(53, 16)
        Me.rdo被保険者類別第1号.TabIndex = 161
        Me.rdo被保険者類別第1号.TabStop = True
        Me.rdo被保険者類別第1号.Text = "第1号"
        Me.rdo被保険者類別第1号.UseVisualStyleBackColor = True
        '
        'btnサービス受給者年齢変換
        '
        Me.btnサービス受給者年齢変換.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnサービス受給者年齢変換.Location = New System.Drawing.Point(481, 78)
        Me.btnサービス受給者年齢変換.Name = "btnサービス受給者年齢変換"
        Me.btnサービス受給者年齢変換.Size = New System.Drawing.Size(97, 25)
        Me.btnサービス受給者年齢変換.TabIndex = 159
        Me.btnサービス受給者年齢変換.Text = "生年月日⇒年齢"
        Me.btnサービス受給者年齢変換.UseVisualStyleBackColor = False
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label53.ForeColor = System.Drawing.Color.Blue
        Me.Label53.Location = New System.Drawing.Point(619, 89)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(27, 13)
        Me.Label53.TabIndex = 158
        Me.Label53.Text = "歳）"
        '
        'txt利用者年齢
        '
        Me.txt利用者年齢.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt利用者年齢.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt利用者年齢.Location = New System.Drawing.Point(588, 80)
        Me.txt利用者年齢.Name = "txt利用者年齢"
        Me.txt利用者年齢.Size = New System.Drawing.Size(27, 20)
        Me.txt利用者年齢.TabIndex = 157
        Me.txt利用者年齢.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label54.ForeColor = System.Drawing.Color.Blue
        Me.Label54.Location = New System.Drawing.Point(577, 83)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(11, 13)
        Me.Label54.TabIndex = 156
        Me.Label54.Text = "("
        '
        'cbo介護の種類
        '
        Me.cbo介護の種類.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.サービス受給者BindingSource, "介護の種類", True))
        Me.cbo介護の種類.FormattingEnabled = True
        Me.cbo介護の種類.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cbo介護の種類.Items.AddRange(New Object() {"訪問介護", "訪問入浴介護", "訪問看護", "訪問リハビリテーション", "居宅介護支援", "居宅療養管理指導", "介護予防訪問介護", "介護予防訪問入浴介護", "介護予防訪問看護", "介護予防訪問リハビリテーション", "介護予防支援", "介護予防居宅療養管理指導", "定期巡回・随時対応型訪問介護 訪問看護", "夜間対応型訪問介護", "小規模多機能型居宅介護(短期利用以外)", "小規模多機能型居宅介護(短期利用)", "介護予防小規模多機能型居宅介護(短期利用以外)", "介護予防小規模多機能型居宅介護(短期利用)"})
        Me.cbo介護の種類.Location = New System.Drawing.Point(446, 39)
        Me.cbo介護の種類.Name = "cbo介護の種類"
        Me.HelpProvider1.SetShowHelp(Me.cbo介護の種類, True)
        Me.cbo介護の種類.Size = New System.Drawing.Size(271, 20)
        Me.cbo介護の種類.TabIndex = 153
        '
        'cbo要介護区分
        '
        Me.cbo要介護区分.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.サービス受給者BindingSource, "要介護区分", True))
        Me.cbo要介護区分.FormattingEnabled = True
        Me.cbo要介護区分.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cbo要介護区分.Items.AddRange(New Object() {"要支援1", "要支援2", "要介護1", "要介護2", "要介護3", "要介護4", "要介護5"})
        Me.cbo要介護区分.Location = New System.Drawing.Point(636, 14)
        Me.cbo要介護区分.Name = "cbo要介護区分"
        Me.HelpProvider1.SetShowHelp(Me.cbo要介護区分, True)
        Me.cbo要介護区分.Size = New System.Drawing.Size(81, 20)
        Me.cbo要介護区分.TabIndex = 154
        '
        'txt保険者名
        '
        Me.txt保険者名.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.サービス受給者BindingSource, "保険者名", True))
        Me.txt保険者名.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt保険者名.Location = New System.Drawing.Point(446, 14)
        Me.txt保険者名.Name = "txt保険者名"
        Me.HelpProvider1.SetShowHelp(Me.txt保険者名, True)
        Me.txt保険者名.Size = New System.Drawing.Size(105, 19)
        Me.txt保険者名.TabIndex = 151
        '
        'txt被保険者番号
        '
        Me.txt被保険者番号.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.サービス受給者BindingSource, "被保険者番号", True))
        Me.txt被保険者番号.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt被保険者番号.Location = New System.Drawing.Point(97, 41)
        Me.txt被保険者番号.Name = "txt被保険者番号"
        Me.HelpProvider1.SetShowHelp(Me.txt被保険者番号, True)
        Me.txt被保険者番号.Size = New System.Drawing.Size(105, 19)
        Me.txt被保険者番号.TabIndex = 152
        '
        'txt保険者番号
        '
        Me.txt保険者番号.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.サービス受給者BindingSource, "保険者番号", True))
        Me.txt保険者番号.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt保険者番号.Location = New System.Drawing.Point(245, 15)
        Me.txt保険者番号.Name = "txt保険者番号"
        Me.txt保険者番号.Size = New System.Drawing.Size(105, 19)
        Me.txt保険者番号.TabIndex = 150
        '
        'txt連絡先
        '
        Me.txt連絡先.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.サービス受給者BindingSource, "連絡先", True))
        Me.txt連絡先.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt連絡先.Location = New System.Drawing.Point(97, 158)
        Me.txt連絡先.Mask = "99900-9990-0000"
        Me.txt連絡先.Name = "txt連絡先"
        Me.HelpProvider1.SetShowHelp(Me.txt連絡先, True)
        Me.txt連絡先.Size = New System.Drawing.Size(93, 19)
        Me.txt連絡先.TabIndex = 149
        '
        'txt住所
        '
        Me.txt住所.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.サービス受給者BindingSource, "住所", True))
        Me.txt住所.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt住所.Location = New System.Drawing.Point(376, 122)
        Me.txt住所.Name = "txt住所"
        Me.HelpProvider1.SetShowHelp(Me.txt住所, True)
        Me.txt住所.Size = New System.Drawing.Size(255, 19)
        Me.txt住所.TabIndex = 148
        '
        'btnサービス受給者郵便番号変換
        '
        Me.btnサービス受給者郵便番号変換.Location = New System.Drawing.Point(176, 120)
        Me.btnサービス受給者郵便番号変換.Name = "btnサービス受給者郵便番号変換"
        Me.btnサービス受給者郵便番号変換.Size = New System.Drawing.Size(194, 27)
        Me.btnサービス受給者郵便番号変換.TabIndex = 147
        Me.btnサービス受給者郵便番号変換.Text = "〒⇒所在地変換(道府県名無）"
        Me.btnサービス受給者郵便番号変換.UseVisualStyleBackColor = True
        '
        'txt受給者郵便番号
        '
        Me.txt受給者郵便番号.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.サービス受給者BindingSource, "郵便番号", True))
        Me.txt受給者郵便番号.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt受給者郵便番号.Location = New System.Drawing.Point(97, 123)
        Me.txt受給者郵便番号.Mask = "000-0000"
        Me.txt受給者郵便番号.Name = "txt受給者郵便番号"
        Me.HelpProvider1.SetShowHelp(Me.txt受給者郵便番号, True)
        Me.txt受給者郵便番号.Size = New System.Drawing.Size(73, 19)
        Me.txt受給者郵便番号.TabIndex = 146
        '
        'txtよみ
        '
        Me.txtよみ.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.サービス受給者BindingSource, "よみ", True))
        Me.txtよみ.ImeMode = System.Windows.Forms.ImeMode.Katakana
        Me.txtよみ.Location = New System.Drawing.Point(97, 69)
        Me.txtよみ.Name = "txtよみ"
        Me.HelpProvider1.SetShowHelp(Me.txtよみ, True)
        Me.txtよみ.Size = New System.Drawing.Size(134, 19)
        Me.txtよみ.TabIndex = 144
        '
        'txt受給者氏名
        '
        Me.txt受給者氏名.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.サービス受給者BindingSource, "氏名", True))
        Me.txt受給者氏名.Font = New System.Drawing.Font("HG正楷書体-PRO", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt受給者氏名.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt受給者氏名.Location = New System.Drawing.Point(97, 89)
        Me.txt受給者氏名.Name = "txt受給者氏名"
        Me.HelpProvider1.SetShowHelp(Me.txt受給者氏名, True)
        Me.txt受給者氏名.Size = New System.Drawing.Size(134, 26)
        Me.txt受給者氏名.TabIndex = 145
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.ForeColor = System.Drawing.Color.Blue
        Me.Label64.Location = New System.Drawing.Point(384, 18)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(55, 12)
        Me.Label64.TabIndex = 137
        Me.Label64.Text = "保険者名:"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.ForeColor = System.Drawing.Color.Blue
        Me.Label67.Location = New System.Drawing.Point(7, 44)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(79, 12)
        Me.Label67.TabIndex = 136
        Me.Label67.Text = "被保険者番号:"
        '
        'txt整理番号
        '
        Me.txt整理番号.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.サービス受給者BindingSource, "整理番号", True))
        Me.txt整理番号.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt整理番号.Location = New System.Drawing.Point(98, 16)
        Me.txt整理番号.Name = "txt整理番号"
        Me.HelpProvider1.SetShowHelp(Me.txt整理番号, True)
        Me.txt整理番号.Size = New System.Drawing.Size(43, 19)
        Me.txt整理番号.TabIndex = 143
        Me.txt整理番号.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.ForeColor = System.Drawing.Color.Blue
        Me.Label66.Location = New System.Drawing.Point(165, 19)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(67, 12)
        Me.Label66.TabIndex = 134
        Me.Label66.Text = "保険者番号:"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.ForeColor = System.Drawing.Color.Blue
        Me.Label60.Location = New System.Drawing.Point(43, 161)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(43, 12)
        Me.Label60.TabIndex = 135
        Me.Label60.Text = "連絡先:"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.ForeColor = System.Drawing.Color.Blue
        Me.Label68.Location = New System.Drawing.Point(374, 43)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(65, 12)
        Me.Label68.TabIndex = 138
        Me.Label68.Text = "介護の種類:"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.ForeColor = System.Drawing.Color.Blue
        Me.Label61.Location = New System.Drawing.Point(27, 127)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(59, 12)
        Me.Label61.TabIndex = 141
        Me.Label61.Text = "　〒　住所:"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.ForeColor = System.Drawing.Color.Blue
        Me.Label62.Location = New System.Drawing.Point(576, 18)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(55, 12)
        Me.Label62.TabIndex = 142
        Me.Label62.Text = "介護区分:"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.ForeColor = System.Drawing.Color.Blue
        Me.Label63.Location = New System.Drawing.Point(55, 81)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(31, 12)
        Me.Label63.TabIndex = 139
        Me.Label63.Text = "氏名:"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.ForeColor = System.Drawing.Color.Blue
        Me.Label65.Location = New System.Drawing.Point(31, 20)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(55, 12)
        Me.Label65.TabIndex = 140
        Me.Label65.Text = "整理番号:"
        '
        '事業者登録TableAdapter
        '
        Me.事業者登録TableAdapter.ClearBeforeFill = True
        '
        'TableAdapterManager
        '
        Me.TableAdapterManager.BackupDataSetBeforeUpdate = False
        Me.TableAdapterManager.LoginTableAdapter = Nothing
        Me.TableAdapterManager.UpdateOrder = わりあてーる体験版.わりあてーる体験版_H21FY_DataSetTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        Me.TableAdapterManager.YUBINTableAdapter = Nothing
        Me.TableAdapterManager.ZIPJISTableAdapter = Nothing
        Me.TableAdapterManager.zstblDeleteOrderTableAdapter = Nothing
        Me.TableAdapterManager.サービス受給者TableAdapter = Me.サービス受給者TableAdapter
        Me.TableAdapterManager.サービス実施者TableAdapter = Nothing
        Me.TableAdapterManager.事業者登録TableAdapter = Me.事業者登録TableAdapter
        Me.TableAdapterManager.介護支援事業者TableAdapter = Me.介護支援事業者TableAdapter
        Me.TableAdapterManager.介護給付費単位数サービスコードTableAdapter = Nothing
        Me.TableAdapterManager.割当表TableAdapter = Nothing
        Me.TableAdapterManager.居宅介護支援事業者TableAdapter = Nothing
        Me.TableAdapterManager.郵便番号TableAdapter = Nothing
        '
        'サービス受給者TableAdapter
        '
        Me.サービス受給者TableAdapter.ClearBeforeFill = True
        '
        '介護支援事業者TableAdapter
        '
        Me.介護支援事業者TableAdapter.ClearBeforeFill = True
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(857, 25)
        Me.ToolStrip1.TabIndex = 25
        Me.ToolStrip1.Text = "ToolStrip1"
        Me.ToolStrip1.Visible = False
        '
        'BindingNavigator1
        '
        Me.BindingNavigator1.AddNewItem = Me.BindingNavigatorAddNewItem
        Me.BindingNavigator1.CountItem = Me.BindingNavigatorCountItem
        Me.BindingNavigator1.DeleteItem = Me.BindingNavigatorDeleteItem
        Me.BindingNavigator1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem, Me.BindingNavigatorSeparator2, Me.BindingNavigatorAddNewItem, Me.BindingNavigatorDeleteItem})
        Me.BindingNavigator1.Location = New System.Drawing.Point(0, 0)
        Me.BindingNavigator1.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.BindingNavigator1.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.BindingNavigator1.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.BindingNavigator1.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.BindingNavigator1.Name = "BindingNavigator1"
        Me.BindingNavigator1.PositionItem = Me.BindingNavigatorPositionItem
        Me.BindingNavigator1.Size = New System.Drawing.Size(857, 25)
        Me.BindingNavigator1.TabIndex = 26
        Me.BindingNavigator1.Text = "BindingNavigator1"
        Me.BindingNavigator1.Visible = False
        '
        'BindingNavigatorAddNewItem
        '
        Me.BindingNavigatorAddNewItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorAddNewItem.Image = CType(resources.GetObject("BindingNavigatorAddNewItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorAddNewItem.Name = "BindingNavigatorAddNewItem"
        Me.BindingNavigatorAddNewItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorAddNewItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorAddNewItem.Text = "新規追加"
        '
        'BindingNavigatorCountItem
        '
        Me.BindingNavigatorCountItem.Name = "BindingNavigatorCountItem"
        Me.BindingNavigatorCountItem.Size = New System.Drawing.Size(38, 22)
        Me.BindingNavigatorCountItem.Text = "/ {0}"
        Me.BindingNavigatorCountItem.ToolTipText = "項目の総数"
        '
        'BindingNavigatorDeleteItem
        '
        Me.BindingNavigatorDeleteItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorDeleteItem.Image = CType(resources.GetObject("BindingNavigatorDeleteItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorDeleteItem.Name = "BindingNavigatorDeleteItem"
        Me.BindingNavigatorDeleteItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorDeleteItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorDeleteItem.Text = "削除"
        '
        'BindingNavigatorMoveFirstItem
        '
        Me.BindingNavigatorMoveFirstItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveFirstItem.Image = CType(resources.GetObject("BindingNavigatorMoveFirstItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveFirstItem.Name = "BindingNavigatorMoveFirstItem"
        Me.BindingNavigatorMoveFirstItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveFirstItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveFirstItem.Text = "最初に移動"
        '
        'BindingNavigatorMovePreviousItem
        '
        Me.BindingNavigatorMovePreviousItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMovePreviousItem.Image = CType(resources.GetObject("BindingNavigatorMovePreviousItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMovePreviousItem.Name = "BindingNavigatorMovePreviousItem"
        Me.BindingNavigatorMovePreviousItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMovePreviousItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMovePreviousItem.Text = "前に戻る"
        '
        'BindingNavigatorSeparator
        '
        Me.BindingNavigatorSeparator.Name = "BindingNavigatorSeparator"
        Me.BindingNavigatorSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorPositionItem
        '
        Me.BindingNavigatorPositionItem.AccessibleName = "位置"
        Me.BindingNavigatorPositionItem.AutoSize = False
        Me.BindingNavigatorPositionItem.Name = "BindingNavigatorPositionItem"
        Me.BindingNavigatorPositionItem.Size = New System.Drawing.Size(50, 25)
        Me.BindingNavigatorPositionItem.Text = "0"
        Me.BindingNavigatorPositionItem.ToolTipText = "現在の場所"
        '
        'BindingNavigatorSeparator1
        '
        Me.BindingNavigatorSeparator1.Name = "BindingNavigatorSeparator1"
        Me.BindingNavigatorSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorMoveNextItem
        '
        Me.BindingNavigatorMoveNextItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveNextItem.Image = CType(resources.GetObject("BindingNavigatorMoveNextItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveNextItem.Name = "BindingNavigatorMoveNextItem"
        Me.BindingNavigatorMoveNextItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveNextItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveNextItem.Text = "次に移動"
        '
        'BindingNavigatorMoveLastItem
        '
        Me.BindingNavigatorMoveLastItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveLastItem.Image = CType(resources.GetObject("BindingNavigatorMoveLastItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveLastItem.Name = "BindingNavigatorMoveLastItem"
        Me.BindingNavigatorMoveLastItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveLastItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveLastItem.Text = "最後に移動"
        '
        'BindingNavigatorSeparator2
        '
        Me.BindingNavigatorSeparator2.Name = "BindingNavigatorSeparator2"
        Me.BindingNavigatorSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'サービス実施者TableAdapter
        '
        Me.サービス実施者TableAdapter.ClearBeforeFill = True
        '
        '登録
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(857, 661)
        Me.Controls.Add(Me.BindingNavigator1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.TabControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "登録"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "登録"
        Me.Panel2.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.tabサービス事業者.ResumeLayout(False)
        Me.tabサービス事業者.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel16.ResumeLayout(False)
        Me.Panel16.PerformLayout()
        Me.Panel12.ResumeLayout(False)
        CType(Me.事業者登録BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.わりあてーる体験版_H21FY_DataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.介護支援事業者BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.介護支援事業者DataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tab介護スタッフ.ResumeLayout(False)
        Me.tab介護スタッフ.PerformLayout()
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        CType(Me.サービス実施者BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel8.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.tab利用者.ResumeLayout(False)
        Me.tab利用者.PerformLayout()
        Me.Panel18.ResumeLayout(False)
        Me.Panel18.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        CType(Me.サービス受給者BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.flm性別.ResumeLayout(False)
        Me.flm性別.PerformLayout()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BindingNavigator1.ResumeLayout(False)
        Me.BindingNavigator1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
