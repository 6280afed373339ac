<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 実施記録兼確認書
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lbl宛先 = New System.Windows.Forms.Label()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.lbl作成日付年 = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.lbl作成日付月 = New System.Windows.Forms.Label()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.lbl作成日付日 = New System.Windows.Forms.Label()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.lbl年 = New System.Windows.Forms.Label()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.lbl月 = New System.Windows.Forms.Label()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.lbl利用者 = New System.Windows.Forms.Label()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.lbl住所 = New System.Windows.Forms.Label()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.lbl連絡先 = New System.Windows.Forms.Label()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.lblサービス内容 = New System.Windows.Forms.Label()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.lbl介護スタッフ = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.lblWeekDay0 = New System.Windows.Forms.Label()
        Me.lbl計1 = New System.Windows.Forms.Label()
        Me.lbl実1 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.lblWeekDay1 = New System.Windows.Forms.Label()
        Me.lbl計2 = New System.Windows.Forms.Label()
        Me.lbl実2 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.lblWeekDay2 = New System.Windows.Forms.Label()
        Me.lbl計3 = New System.Windows.Forms.Label()
        Me.lbl実3 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.lblWeekDay3 = New System.Windows.Forms.Label()
        Me.lbl計4 = New System.Windows.Forms.Label()
        Me.lbl実4 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.lblWeekDay4 = New System.Windows.Forms.Label()
        Me.lbl計5 = New System.Windows.Forms.Label()
        Me.lbl実5 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.lblWeekDay5 = New System.Windows.Forms.Label()
        Me.lbl計6 = New System.Windows.Forms.Label()
        Me.lbl実6 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.lblWeekDay6 = New System.Windows.Forms.Label()
        Me.lbl計7 = New System.Windows.Forms.Label()
        Me.lbl実7 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.lblWeekDay7 = New System.Windows.Forms.Label()
        Me.lbl計8 = New System.Windows.Forms.Label()
        Me.lbl実8 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.lblWeekDay8 = New System.Windows.Forms.Label()
        Me.lbl計9 = New System.Windows.Forms.Label()
        Me.lbl実9 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.lblWeekDay9 = New System.Windows.Forms.Label()
        Me.lbl計10 = New System.Windows.Forms.Label()
        Me.lbl実10 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.lblWeekDay10 = New System.Windows.Forms.Label()
        Me.lbl計11 = New System.Windows.Forms.Label()
        Me.lbl実11 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.lblWeekDay11 = New System.Windows.Forms.Label()
        Me.lbl計12 = New System.Windows.Forms.Label()
        Me.lbl実12 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.lblWeekDay12 = New System.Windows.Forms.Label()
        Me.lbl計13 = New System.Windows.Forms.Label()
        Me.lbl実13 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.lblWeekDay13 = New System.Windows.Forms.Label()
        Me.lbl計14 = New System.Windows.Forms.Label()
        Me.lbl実14 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.lblWeekDay14 = New System.Windows.Forms.Label()
        Me.lbl計15 = New System.Windows.Forms.Label()
        Me.lbl実15 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.lblWeekDay15 = New System.Windows.Forms.Label()
        Me.lbl計16 = New System.Windows.Forms.Label()
        Me.lbl実16 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.lblWeekDay16 = New System.Windows.Forms.Label()
        Me.lbl計17 = New System.Windows.Forms.Label()
        Me.lbl実17 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.lblWeekDay17 = New System.Windows.Forms.Label()
        Me.lbl計18 = New System.Windows.Forms.Label()
        Me.lbl実18 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.lblWeekDay18 = New System.Windows.Forms.Label()
        Me.lbl計19 = New System.Windows.Forms.Label()
        Me.lbl実19 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.lblWeekDay19 = New System.Windows.Forms.Label()
        Me.lbl計20 = New System.Windows.Forms.Label()
        Me.lbl実20 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.lblWeekDay20 = New System.Windows.Forms.Label()
        Me.lbl計21 = New System.Windows.Forms.Label()
        Me.lbl実21 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.lblWeekDay21 = New System.Windows.Forms.Label()
        Me.lbl計22 = New System.Windows.Forms.Label()
        Me.lbl実22 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.lblWeekDay22 = New System.Windows.Forms.Label()
        Me.lbl計23 = New System.Windows.Forms.Label()
        Me.lbl実23 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.lblWeekDay23 = New System.Windows.Forms.Label()
        Me.lbl計24 = New System.Windows.Forms.Label()
        Me.lbl実24 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.lblWeekDay24 = New System.Windows.Forms.Label()
        Me.lbl計25 = New System.Windows.Forms.Label()
        Me.lbl実25 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.lblWeekDay25 = New System.Windows.Forms.Label()
        Me.lbl計26 = New System.Windows.Forms.Label()
        Me.lbl実26 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.lblWeekDay26 = New System.Windows.Forms.Label()
        Me.lbl計27 = New System.Windows.Forms.Label()
        Me.lbl実27 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.lblWeekDay27 = New System.Windows.Forms.Label()
        Me.lbl計28 = New System.Windows.Forms.Label()
        Me.lbl実28 = New System.Windows.Forms.Label()
        Me.lbl29 = New System.Windows.Forms.Label()
        Me.lblWeekDay28 = New System.Windows.Forms.Label()
        Me.lbl計29 = New System.Windows.Forms.Label()
        Me.lbl実29 = New System.Windows.Forms.Label()
        Me.lbl30 = New System.Windows.Forms.Label()
        Me.lblWeekDay29 = New System.Windows.Forms.Label()
        Me.lbl計30 = New System.Windows.Forms.Label()
        Me.lbl実30 = New System.Windows.Forms.Label()
        Me.lbl31 = New System.Windows.Forms.Label()
        Me.lblWeekDay30 = New System.Windows.Forms.Label()
        Me.lbl計31 = New System.Windows.Forms.Label()
        Me.lbl実31 = New System.Windows.Forms.Label()
        Me.btnFirst = New System.Windows.Forms.Button()
        Me.btnPrevious = New System.Windows.Forms.Button()
        Me.btnNext = New System.Windows.Forms.Button()
        Me.btnLast = New System.Windows.Forms.Button()
        Me.btn印刷プレビュー = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(290, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(240, 30)
        Me.Label1.Text = "実施記録兼確認書"
        Me.Label1.Visible = False
        '
        'lbl宛先
        '
        Me.lbl宛先.Location = New System.Drawing.Point(20, 20)
        Me.lbl宛先.Name = "lbl宛先"
        Me.lbl宛先.Size = New System.Drawing.Size(250, 12)
        '
        'Label78, lbl作成日付年, Label79, lbl作成日付月, Label80, lbl作成日付日, Label81
        '
        Me.Label78.AutoSize = True
        Me.Label78.Location = New System.Drawing.Point(620, 20)
        Me.Label78.Name = "Label78"
        Me.Label78.Text = "作成日　平成"
        Me.lbl作成日付年.Location = New System.Drawing.Point(694, 20)
        Me.lbl作成日付年.Name = "lbl作成日付年"
        Me.lbl作成日付年.Size = New System.Drawing.Size(20, 12)
        Me.Label79.AutoSize = True
        Me.Label79.Location = New System.Drawing.Point(714, 20)
        Me.Label79.Name = "Label79"
        Me.Label79.Text = "年"
        Me.lbl作成日付月.Location = New System.Drawing.Point(728, 20)
        Me.lbl作成日付月.Name = "lbl作成日付月"
        Me.lbl作成日付月.Size = New System.Drawing.Size(20, 12)
        Me.Label80.AutoSize = True
        Me.Label80.Location = New System.Drawing.Point(748, 20)
        Me.Label80.Name = "Label80"
        Me.Label80.Text = "月"
        Me.lbl作成日付日.Location = New System.Drawing.Point(762, 20)
        Me.lbl作成日付日.Name = "lbl作成日付日"
        Me.lbl作成日付日.Size = New System.Drawing.Size(20, 12)
        Me.Label81.AutoSize = True
        Me.Label81.Location = New System.Drawing.Point(782, 20)
        Me.Label81.Name = "Label81"
        Me.Label81.Text = "日"
        '
        'Label82, lbl年, Label83, lbl月, Label84
        '
        Me.Label82.AutoSize = True
        Me.Label82.Location = New System.Drawing.Point(20, 80)
        Me.Label82.Name = "Label82"
        Me.Label82.Text = "平成"
        Me.lbl年.Location = New System.Drawing.Point(46, 80)
        Me.lbl年.Name = "lbl年"
        Me.lbl年.Size = New System.Drawing.Size(20, 12)
        Me.Label83.AutoSize = True
        Me.Label83.Location = New System.Drawing.Point(66, 80)
        Me.Label83.Name = "Label83"
        Me.Label83.Text = "年"
        Me.lbl月.Location = New System.Drawing.Point(80, 80)
        Me.lbl月.Name = "lbl月"
        Me.lbl月.Size = New System.Drawing.Size(20, 12)
        Me.Label84.AutoSize = True
        Me.Label84.Location = New System.Drawing.Point(100, 80)
        Me.Label84.Name = "Label84"
        Me.Label84.Text = "月分"
        '
        'Label85, lbl利用者
        '
        Me.Label85.AutoSize = True
        Me.Label85.Location = New System.Drawing.Point(20, 110)
        Me.Label85.Name = "Label85"
        Me.Label85.Text = "利用者"
        Me.lbl利用者.Location = New System.Drawing.Point(100, 110)
        Me.lbl利用者.Name = "lbl利用者"
        Me.lbl利用者.Size = New System.Drawing.Size(200, 12)
        '
        'Label86, lbl住所
        '
        Me.Label86.AutoSize = True
        Me.Label86.Location = New System.Drawing.Point(20, 130)
        Me.Label86.Name = "Label86"
        Me.Label86.Text = "住所"
        Me.lbl住所.Location = New System.Drawing.Point(100, 130)
        Me.lbl住所.Name = "lbl住所"
        Me.lbl住所.Size = New System.Drawing.Size(400, 12)
        '
        'Label87, lbl連絡先
        '
        Me.Label87.AutoSize = True
        Me.Label87.Location = New System.Drawing.Point(20, 150)
        Me.Label87.Name = "Label87"
        Me.Label87.Text = "連絡先"
        Me.lbl連絡先.Location = New System.Drawing.Point(100, 150)
        Me.lbl連絡先.Name = "lbl連絡先"
        Me.lbl連絡先.Size = New System.Drawing.Size(200, 12)
        '
        'Label88, lblサービス内容
        '
        Me.Label88.AutoSize = True
        Me.Label88.Location = New System.Drawing.Point(20, 170)
        Me.Label88.Name = "Label88"
        Me.Label88.Text = "サービス内容"
        Me.lblサービス内容.Location = New System.Drawing.Point(100, 170)
        Me.lblサービス内容.Name = "lblサービス内容"
        Me.lblサービス内容.Size = New System.Drawing.Size(400, 12)
        '
        'Label89, lbl介護スタッフ
        '
        Me.Label89.AutoSize = True
        Me.Label89.Location = New System.Drawing.Point(20, 190)
        Me.Label89.Name = "Label89"
        Me.Label89.Text = "介護スタッフ"
        Me.lbl介護スタッフ.Location = New System.Drawing.Point(100, 190)
        Me.lbl介護スタッフ.Name = "lbl介護スタッフ"
        Me.lbl介護スタッフ.Size = New System.Drawing.Size(200, 12)
        '
        'Label2, Label4, Label6, Label7
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(20, 224)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "日"
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(20, 248)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "曜日"
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(20, 272)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "計画"
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(20, 296)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "実績"
        '
        'Label50, lblWeekDay0, lbl計1, lbl実1
        '
        Me.Label50.Location = New System.Drawing.Point(70, 220)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(24, 20)
        Me.Label50.Text = "1"
        Me.lblWeekDay0.Location = New System.Drawing.Point(70, 244)
        Me.lblWeekDay0.Name = "lblWeekDay0"
        Me.lblWeekDay0.Size = New System.Drawing.Size(24, 20)
        Me.lbl計1.Location = New System.Drawing.Point(70, 268)
        Me.lbl計1.Name = "lbl計1"
        Me.lbl計1.Size = New System.Drawing.Size(24, 20)
        Me.lbl実1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl実1.Location = New System.Drawing.Point(70, 292)
        Me.lbl実1.Name = "lbl実1"
        Me.lbl実1.Size = New System.Drawing.Size(24, 20)
        '
        'Label51, lblWeekDay1, lbl計2, lbl実2
        '
        Me.Label51.Location = New System.Drawing.Point(96, 220)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(24, 20)
        Me.Label51.Text = "2"
        Me.lblWeekDay1.Location = New System.Drawing.Point(96, 244)
        Me.lblWeekDay1.Name = "lblWeekDay1"
        Me.lblWeekDay1.Size = New System.Drawing.Size(24, 20)
        Me.lbl計2.Location = New System.Drawing.Point(96, 268)
        Me.lbl計2.Name = "lbl計2"
        Me.lbl計2.Size = New System.Drawing.Size(24, 20)
        Me.lbl実2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl実2.Location = New System.Drawing.Point(96, 292)
        Me.lbl実2.Name = "lbl実2"
        Me.lbl実2.Size = New System.Drawing.Size(24, 20)
        '
        'Label52, lblWeekDay2, lbl計3, lbl実3
        '
        Me.Label52.Location = New System.Drawing.Point(122, 220)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(24, 20)
        Me.Label52.Text = "3"
        Me.lblWeekDay2.Location = New System.Drawing.Point(122, 244)
        Me.lblWeekDay2.Name = "lblWeekDay2"
        Me.lblWeekDay2.Size = New System.Drawing.Size(24, 20)
        Me.lbl計3.Location = New System.Drawing.Point(122, 268)
        Me.lbl計3.Name = "lbl計3"
        Me.lbl計3.Size = New System.Drawing.Size(24, 20)
        Me.lbl実3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl実3.Location = New System.Drawing.Point(122, 292)
        Me.lbl実3.Name = "lbl実3"
        Me.lbl実3.Size = New System.Drawing.Size(24, 20)
        '
        'Label53, lblWeekDay3, lbl計4, lbl実4
        '
        Me.Label53.Location = New System.Drawing.Point(148, 220)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(24, 20)
        Me.Label53.Text = "4"
        Me.lblWeekDay3.Location = New System.Drawing.Point(148, 244)
        Me.lblWeekDay3.Name = "lblWeekDay3"
        Me.lblWeekDay3.Size = New System.Drawing.Size(24, 20)
        Me.lbl計4.Location = New System.Drawing.Point(148, 268)
        Me.lbl計4.Name = "lbl計4"
        Me.lbl計4.Size = New System.Drawing.Size(24, 20)
        Me.lbl実4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl実4.Location = New System.Drawing.Point(148, 292)
        Me.lbl実4.Name = "lbl実4"
        Me.lbl実4.Size = New System.Drawing.Size(24, 20)
        '
        'Label54, lblWeekDay4, lbl計5, lbl実5
        '
        Me.Label54.Location = New System.Drawing.Point(174, 220)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(24, 20)
        Me.Label54.Text = "5"
        Me.lblWeekDay4.Location = New System.Drawing.Point(174, 244)
        Me.lblWeekDay4.Name = "lblWeekDay4"
        Me.lblWeekDay4.Size = New System.Drawing.Size(24, 20)
        Me.lbl計5.Location = New System.Drawing.Point(174, 268)
        Me.lbl計5.Name = "lbl計5"
        Me.lbl計5.Size = New System.Drawing.Size(24, 20)
        Me.lbl実5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl実5.Location = New System.Drawing.Point(174, 292)
        Me.lbl実5.Name = "lbl実5"
        Me.lbl実5.Size = New System.Drawing.Size(24, 20)
        '
        'Label55, lblWeekDay5, lbl計6, lbl実6
        '
        Me.Label55.Location = New System.Drawing.Point(200, 220)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(24, 20)
        Me.Label55.Text = "6"
        Me.lblWeekDay5.Location = New System.Drawing.Point(200, 244)
        Me.lblWeekDay5.Name = "lblWeekDay5"
        Me.lblWeekDay5.Size = New System.Drawing.Size(24, 20)
        Me.lbl計6.Location = New System.Drawing.Point(200, 268)
        Me.lbl計6.Name = "lbl計6"
        Me.lbl計6.Size = New System.Drawing.Size(24, 20)
        Me.lbl実6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl実6.Location = New System.Drawing.Point(200, 292)
        Me.lbl実6.Name = "lbl実6"
        Me.lbl実6.Size = New System.Drawing.Size(24, 20)
        '
        'Label56, lblWeekDay6, lbl計7, lbl実7
        '
        Me.Label56.Location = New System.Drawing.Point(226, 220)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(24, 20)
        Me.Label56.Text = "7"
        Me.lblWeekDay6.Location = New System.Drawing.Point(226, 244)
        Me.lblWeekDay6.Name = "lblWeekDay6"
        Me.lblWeekDay6.Size = New System.Drawing.Size(24, 20)
        Me.lbl計7.Location = New System.Drawing.Point(226, 268)
        Me.lbl計7.Name = "lbl計7"
        Me.lbl計7.Size = New System.Drawing.Size(24, 20)
        Me.lbl実7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl実7.Location = New System.Drawing.Point(226, 292)
        Me.lbl実7.Name = "lbl実7"
        Me.lbl実7.Size = New System.Drawing.Size(24, 20)
        '
        'Label57, lblWeekDay7, lbl計8, lbl実8
        '
        Me.Label57.Location = New System.Drawing.Point(252, 220)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(24, 20)
        Me.Label57.Text = "8"
        Me.lblWeekDay7.Location = New System.Drawing.Point(252, 244)
        Me.lblWeekDay7.Name = "lblWeekDay7"
        Me.lblWeekDay7.Size = New System.Drawing.Size(24, 20)
        Me.lbl計8.Location = New System.Drawing.Point(252, 268)
        Me.lbl計8.Name = "lbl計8"
        Me.lbl計8.Size = New System.Drawing.Size(24, 20)
        Me.lbl実8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl実8.Location = New System.Drawing.Point(252, 292)
        Me.lbl実8.Name = "lbl実8"
        Me.lbl実8.Size = New System.Drawing.Size(24, 20)
        '
        'Label58, lblWeekDay8, lbl計9, lbl実9
        '
        Me.Label58.Location = New System.Drawing.Point(278, 220)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(24, 20)
        Me.Label58.Text = "9"
        Me.lblWeekDay8.Location = New System.Drawing.Point(278, 244)
        Me.lblWeekDay8.Name = "lblWeekDay8"
        Me.lblWeekDay8.Size = New System.Drawing.Size(24, 20)
        Me.lbl計9.Location = New System.Drawing.Point(278, 268)
        Me.lbl計9.Name = "lbl計9"
        Me.lbl計9.Size = New System.Drawing.Size(24, 20)
        Me.lbl実9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl実9.Location = New System.Drawing.Point(278, 292)
        Me.lbl実9.Name = "lbl実9"
        Me.lbl実9.Size = New System.Drawing.Size(24, 20)
        '
        'Label59, lblWeekDay9, lbl計10, lbl実10
        '
        Me.Label59.Location = New System.Drawing.Point(304, 220)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(24, 20)
        Me.Label59.Text = "10"
        Me.lblWeekDay9.Location = New System.Drawing.Point(304, 244)
        Me.lblWeekDay9.Name = "lblWeekDay9"
        Me.lblWeekDay9.Size = New System.Drawing.Size(24, 20)
        Me.lbl計10.Location = New System.Drawing.Point(304, 268)
        Me.lbl計10.Name = "lbl計10"
        Me.lbl計10.Size = New System.Drawing.Size(24, 20)
        Me.lbl実10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl実10.Location = New System.Drawing.Point(304, 292)
        Me.lbl実10.Name = "lbl実10"
        Me.lbl実10.Size = New System.Drawing.Size(24, 20)
        '
        'Label60, lblWeekDay10, lbl計11, lbl実11
        '
        Me.Label60.Location = New System.Drawing.Point(330, 220)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(24, 20)
        Me.Label60.Text = "11"
        Me.lblWeekDay10.Location = New System.Drawing.Point(330, 244)
        Me.lblWeekDay10.Name = "lblWeekDay10"
        Me.lblWeekDay10.Size = New System.Drawing.Size(24, 20)
        Me.lbl計11.Location = New System.Drawing.Point(330, 268)
        Me.lbl計11.Name = "lbl計11"
        Me.lbl計11.Size = New System.Drawing.Size(24, 20)
        Me.lbl実11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl実11.Location = New System.Drawing.Point(330, 292)
        Me.lbl実11.Name = "lbl実11"
        Me.lbl実11.Size = New System.Drawing.Size(24, 20)
        '
        'Label61, lblWeekDay11, lbl計12, lbl実12
        '
        Me.Label61.Location = New System.Drawing.Point(356, 220)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(24, 20)
        Me.Label61.Text = "12"
        Me.lblWeekDay11.Location = New System.Drawing.Point(356, 244)
        Me.lblWeekDay11.Name = "lblWeekDay11"
        Me.lblWeekDay11.Size = New System.Drawing.Size(24, 20)
        Me.lbl計12.Location = New System.Drawing.Point(356, 268)
        Me.lbl計12.Name = "lbl計12"
        Me.lbl計12.Size = New System.Drawing.Size(24, 20)
        Me.lbl実12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl実12.Location = New System.Drawing.Point(356, 292)
        Me.lbl実12.Name = "lbl実12"
        Me.lbl実12.Size = New System.Drawing.Size(24, 20)
        '
        'Label62, lblWeekDay12, lbl計13, lbl実13
        '
        Me.Label62.Location = New System.Drawing.Point(382, 220)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(24, 20)
        Me.Label62.Text = "13"
        Me.lblWeekDay12.Location = New System.Drawing.Point(382, 244)
        Me.lblWeekDay12.Name = "lblWeekDay12"
        Me.lblWeekDay12.Size = New System.Drawing.Size(24, 20)
        Me.lbl計13.Location = New System.Drawing.Point(382, 268)
        Me.lbl計13.Name = "lbl計13"
        Me.lbl計13.Size = New System.Drawing.Size(24, 20)
        Me.lbl実13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl実13.Location = New System.Drawing.Point(382, 292)
        Me.lbl実13.Name = "lbl実13"
        Me.lbl実13.Size = New System.Drawing.Size(24, 20)
        '
        'Label63, lblWeekDay13, lbl計14, lbl実14
        '
        Me.Label63.Location = New System.Drawing.Point(408, 220)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(24, 20)
        Me.Label63.Text = "14"
        Me.lblWeekDay13.Location = New System.Drawing.Point(408, 244)
        Me.lblWeekDay13.Name = "lblWeekDay13"
        Me.lblWeekDay13.Size = New System.Drawing.Size(24, 20)
        Me.lbl計14.Location = New System.Drawing.Point(408, 268)
        Me.lbl計14.Name = "lbl計14"
        Me.lbl計14.Size = New System.Drawing.Size(24, 20)
        Me.lbl実14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl実14.Location = New System.Drawing.Point(408, 292)
        Me.lbl実14.Name = "lbl実14"
        Me.lbl実14.Size = New System.Drawing.Size(24, 20)
        '
        'Label64, lblWeekDay14, lbl計15, lbl実15
        '
        Me.Label64.Location = New System.Drawing.Point(434, 220)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(24, 20)
        Me.Label64.Text = "15"
        Me.lblWeekDay14.Location = New System.Drawing.Point(434, 244)
        Me.lblWeekDay14.Name = "lblWeekDay14"
        Me.lblWeekDay14.Size = New System.Drawing.Size(24, 20)
        Me.lbl計15.Location = New System.Drawing.Point(434, 268)
        Me.lbl計15.Name = "lbl計15"
        Me.lbl計15.Size = New System.Drawing.Size(24, 20)
        Me.lbl実15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl実15.Location = New System.Drawing.Point(434, 292)
        Me.lbl実15.Name = "lbl実15"
        Me.lbl実15.Size = New System.Drawing.Size(24, 20)
        '
        'Label65, lblWeekDay15, lbl計16, lbl実16
        '
        Me.Label65.Location = New System.Drawing.Point(460, 220)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(24, 20)
        Me.Label65.Text = "16"
        Me.lblWeekDay15.Location = New System.Drawing.Point(460, 244)
        Me.lblWeekDay15.Name = "lblWeekDay15"
        Me.lblWeekDay15.Size = New System.Drawing.Size(24, 20)
        Me.lbl計16.Location = New System.Drawing.Point(460, 268)
        Me.lbl計16.Name = "lbl計16"
        Me.lbl計16.Size = New System.Drawing.Size(24, 20)
        Me.lbl実16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl実16.Location = New System.Drawing.Point(460, 292)
        Me.lbl実16.Name = "lbl実16"
        Me.lbl実16.Size = New System.Drawing.Size(24, 20)
        '
        'Label66, lblWeekDay16, lbl計17, lbl実17
        '
        Me.Label66.Location = New System.Drawing.Point(486, 220)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(24, 20)
        Me.Label66.Text = "17"
        Me.lblWeekDay16.Location = New System.Drawing.Point(486, 244)
        Me.lblWeekDay16.Name = "lblWeekDay16"
        Me.lblWeekDay16.Size = New System.Drawing.Size(24, 20)
        Me.lbl計17.Location = New System.Drawing.Point(486, 268)
        Me.lbl計17.Name = "lbl計17"
        Me.lbl計17.Size = New System.Drawing.Size(24, 20)
        Me.lbl実17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl実17.Location = New System.Drawing.Point(486, 292)
        Me.lbl実17.Name = "lbl実17"
        Me.lbl実17.Size = New System.Drawing.Size(24, 20)
        '
        'Label67, lblWeekDay17, lbl計18, lbl実18
        '
        Me.Label67.Location = New System.Drawing.Point(512, 220)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(24, 20)
        Me.Label67.Text = "18"
        Me.lblWeekDay17.Location = New System.Drawing.Point(512, 244)
        Me.lblWeekDay17.Name = "lblWeekDay17"
        Me.lblWeekDay17.Size = New System.Drawing.Size(24, 20)
        Me.lbl計18.Location = New System.Drawing.Point(512, 268)
        Me.lbl計18.Name = "lbl計18"
        Me.lbl計18.Size = New System.Drawing.Size(24, 20)
        Me.lbl実18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl実18.Location = New System.Drawing.Point(512, 292)
        Me.lbl実18.Name = "lbl実18"
        Me.lbl実18.Size = New System.Drawing.Size(24, 20)
        '
        'Label68, lblWeekDay18, lbl計19, lbl実19
        '
        Me.Label68.Location = New System.Drawing.Point(538, 220)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(24, 20)
        Me.Label68.Text = "19"
        Me.lblWeekDay18.Location = New System.Drawing.Point(538, 244)
        Me.lblWeekDay18.Name = "lblWeekDay18"
        Me.lblWeekDay18.Size = New System.Drawing.Size(24, 20)
        Me.lbl計19.Location = New System.Drawing.Point(538, 268)
        Me.lbl計19.Name = "lbl計19"
        Me.lbl計19.Size = New System.Drawing.Size(24, 20)
        Me.lbl実19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl実19.Location = New System.Drawing.Point(538, 292)
        Me.lbl実19.Name = "lbl実19"
        Me.lbl実19.Size = New System.Drawing.Size(24, 20)
        '
        'Label69, lblWeekDay19, lbl計20, lbl実20
        '
        Me.Label69.Location = New System.Drawing.Point(564, 220)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(24, 20)
        Me.Label69.Text = "20"
        Me.lblWeekDay19.Location = New System.Drawing.Point(564, 244)
        Me.lblWeekDay19.Name = "lblWeekDay19"
        Me.lblWeekDay19.Size = New System.Drawing.Size(24, 20)
        Me.lbl計20.Location = New System.Drawing.Point(564, 268)
        Me.lbl計20.Name = "lbl計20"
        Me.lbl計20.Size = New System.Drawing.Size(24, 20)
        Me.lbl実20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl実20.Location = New System.Drawing.Point(564, 292)
        Me.lbl実20.Name = "lbl実20"
        Me.lbl実20.Size = New System.Drawing.Size(24, 20)
        '
        'Label70, lblWeekDay20, lbl計21, lbl実21
        '
        Me.Label70.Location = New System.Drawing.Point(590, 220)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(24, 20)
        Me.Label70.Text = "21"
        Me.lblWeekDay20.Location = New System.Drawing.Point(590, 244)
        Me.lblWeekDay20.Name = "lblWeekDay20"
        Me.lblWeekDay20.Size = New System.Drawing.Size(24, 20)
        Me.lbl計21.Location = New System.Drawing.Point(590, 268)
        Me.lbl計21.Name = "lbl計21"
        Me.lbl計21.Size = New System.Drawing.Size(24, 20)
        Me.lbl実21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl実21.Location = New System.Drawing.Point(590, 292)
        Me.lbl実21.Name = "lbl実21"
        Me.lbl実21.Size = New System.Drawing.Size(24, 20)
        '
        'Label71, lblWeekDay21, lbl計22, lbl実22
        '
        Me.Label71.Location = New System.Drawing.Point(616, 220)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(24, 20)
        Me.Label71.Text = "22"
        Me.lblWeekDay21.Location = New System.Drawing.Point(616, 244)
        Me.lblWeekDay21.Name = "lblWeekDay21"
        Me.lblWeekDay21.Size = New System.Drawing.Size(24, 20)
        Me.lbl計22.Location = New System.Drawing.Point(616, 268)
        Me.lbl計22.Name = "lbl計22"
        Me.lbl計22.Size = New System.Drawing.Size(24, 20)
        Me.lbl実22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl実22.Location = New System.Drawing.Point(616, 292)
        Me.lbl実22.Name = "lbl実22"
        Me.lbl実22.Size = New System.Drawing.Size(24, 20)
        '
        'Label72, lblWeekDay22, lbl計23, lbl実23
        '
        Me.Label72.Location = New System.Drawing.Point(642, 220)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(24, 20)
        Me.Label72.Text = "23"
        Me.lblWeekDay22.Location = New System.Drawing.Point(642, 244)
        Me.lblWeekDay22.Name = "lblWeekDay22"
        Me.lblWeekDay22.Size = New System.Drawing.Size(24, 20)
        Me.lbl計23.Location = New System.Drawing.Point(642, 268)
        Me.lbl計23.Name = "lbl計23"
        Me.lbl計23.Size = New System.Drawing.Size(24, 20)
        Me.lbl実23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl実23.Location = New System.Drawing.Point(642, 292)
        Me.lbl実23.Name = "lbl実23"
        Me.lbl実23.Size = New System.Drawing.Size(24, 20)
        '
        'Label73, lblWeekDay23, lbl計24, lbl実24
        '
        Me.Label73.Location = New System.Drawing.Point(668, 220)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(24, 20)
        Me.Label73.Text = "24"
        Me.lblWeekDay23.Location = New System.Drawing.Point(668, 244)
        Me.lblWeekDay23.Name = "lblWeekDay23"
        Me.lblWeekDay23.Size = New System.Drawing.Size(24, 20)
        Me.lbl計24.Location = New System.Drawing.Point(668, 268)
        Me.lbl計24.Name = "lbl計24"
        Me.lbl計24.Size = New System.Drawing.Size(24, 20)
        Me.lbl実24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl実24.Location = New System.Drawing.Point(668, 292)
        Me.lbl実24.Name = "lbl実24"
        Me.lbl実24.Size = New System.Drawing.Size(24, 20)
        '
        'Label74, lblWeekDay24, lbl計25, lbl実25
        '
        Me.Label74.Location = New System.Drawing.Point(694, 220)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(24, 20)
        Me.Label74.Text = "25"
        Me.lblWeekDay24.Location = New System.Drawing.Point(694, 244)
        Me.lblWeekDay24.Name = "lblWeekDay24"
        Me.lblWeekDay24.Size = New System.Drawing.Size(24, 20)
        Me.lbl計25.Location = New System.Drawing.Point(694, 268)
        Me.lbl計25.Name = "lbl計25"
        Me.lbl計25.Size = New System.Drawing.Size(24, 20)
        Me.lbl実25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl実25.Location = New System.Drawing.Point(694, 292)
        Me.lbl実25.Name = "lbl実25"
        Me.lbl実25.Size = New System.Drawing.Size(24, 20)
        '
        'Label75, lblWeekDay25, lbl計26, lbl実26
        '
        Me.Label75.Location = New System.Drawing.Point(720, 220)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(24, 20)
        Me.Label75.Text = "26"
        Me.lblWeekDay25.Location = New System.Drawing.Point(720, 244)
        Me.lblWeekDay25.Name = "lblWeekDay25"
        Me.lblWeekDay25.Size = New System.Drawing.Size(24, 20)
        Me.lbl計26.Location = New System.Drawing.Point(720, 268)
        Me.lbl計26.Name = "lbl計26"
        Me.lbl計26.Size = New System.Drawing.Size(24, 20)
        Me.lbl実26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl実26.Location = New System.Drawing.Point(720, 292)
        Me.lbl実26.Name = "lbl実26"
        Me.lbl実26.Size = New System.Drawing.Size(24, 20)
        '
        'Label76, lblWeekDay26, lbl計27, lbl実27
        '
        Me.Label76.Location = New System.Drawing.Point(746, 220)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(24, 20)
        Me.Label76.Text = "27"
        Me.lblWeekDay26.Location = New System.Drawing.Point(746, 244)
        Me.lblWeekDay26.Name = "lblWeekDay26"
        Me.lblWeekDay26.Size = New System.Drawing.Size(24, 20)
        Me.lbl計27.Location = New System.Drawing.Point(746, 268)
        Me.lbl計27.Name = "lbl計27"
        Me.lbl計27.Size = New System.Drawing.Size(24, 20)
        Me.lbl実27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl実27.Location = New System.Drawing.Point(746, 292)
        Me.lbl実27.Name = "lbl実27"
        Me.lbl実27.Size = New System.Drawing.Size(24, 20)
        '
        'Label77, lblWeekDay27, lbl計28, lbl実28
        '
        Me.Label77.Location = New System.Drawing.Point(772, 220)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(24, 20)
        Me.Label77.Text = "28"
        Me.lblWeekDay27.Location = New System.Drawing.Point(772, 244)
        Me.lblWeekDay27.Name = "lblWeekDay27"
        Me.lblWeekDay27.Size = New System.Drawing.Size(24, 20)
        Me.lbl計28.Location = New System.Drawing.Point(772, 268)
        Me.lbl計28.Name = "lbl計28"
        Me.lbl計28.Size = New System.Drawing.Size(24, 20)
        Me.lbl実28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl実28.Location = New System.Drawing.Point(772, 292)
        Me.lbl実28.Name = "lbl実28"
        Me.lbl実28.Size = New System.Drawing.Size(24, 20)
        '
        'lbl29, lblWeekDay28, lbl計29, lbl実29
        '
        Me.lbl29.Location = New System.Drawing.Point(798, 220)
        Me.lbl29.Name = "lbl29"
        Me.lbl29.Size = New System.Drawing.Size(24, 20)
        Me.lbl29.Text = "29"
        Me.lblWeekDay28.Location = New System.Drawing.Point(798, 244)
        Me.lblWeekDay28.Name = "lblWeekDay28"
        Me.lblWeekDay28.Size = New System.Drawing.Size(24, 20)
        Me.lbl計29.Location = New System.Drawing.Point(798, 268)
        Me.lbl計29.Name = "lbl計29"
        Me.lbl計29.Size = New System.Drawing.Size(24, 20)
        Me.lbl実29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl実29.Location = New System.Drawing.Point(798, 292)
        Me.lbl実29.Name = "lbl実29"
        Me.lbl実29.Size = New System.Drawing.Size(24, 20)
        '
        'lbl30, lblWeekDay29, lbl計30, lbl実30
        '
        Me.lbl30.Location = New System.Drawing.Point(824, 220)
        Me.lbl30.Name = "lbl30"
        Me.lbl30.Size = New System.Drawing.Size(24, 20)
        Me.lbl30.Text = "30"
        Me.lblWeekDay29.Location = New System.Drawing.Point(824, 244)
        Me.lblWeekDay29.Name = "lblWeekDay29"
        Me.lblWeekDay29.Size = New System.Drawing.Size(24, 20)
        Me.lbl計30.Location = New System.Drawing.Point(824, 268)
        Me.lbl計30.Name = "lbl計30"
        Me.lbl計30.Size = New System.Drawing.Size(24, 20)
        Me.lbl実30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl実30.Location = New System.Drawing.Point(824, 292)
        Me.lbl実30.Name = "lbl実30"
        Me.lbl実30.Size = New System.Drawing.Size(24, 20)
        '
        'lbl31, lblWeekDay30, lbl計31, lbl実31
        '
        Me.lbl31.Location = New System.Drawing.Point(850, 220)
        Me.lbl31.Name = "lbl31"
        Me.lbl31.Size = New System.Drawing.Size(24, 20)
        Me.lbl31.Text = "31"
        Me.lblWeekDay30.Location = New System.Drawing.Point(850, 244)
        Me.lblWeekDay30.Name = "lblWeekDay30"
        Me.lblWeekDay30.Size = New System.Drawing.Size(24, 20)
        Me.lbl計31.Location = New System.Drawing.Point(850, 268)
        Me.lbl計31.Name = "lbl計31"
        Me.lbl計31.Size = New System.Drawing.Size(24, 20)
        Me.lbl実31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl実31.Location = New System.Drawing.Point(850, 292)
        Me.lbl実31.Name = "lbl実31"
        Me.lbl実31.Size = New System.Drawing.Size(24, 20)
        '
        'btnFirst
        '
        Me.btnFirst.Location = New System.Drawing.Point(70, 330)
        Me.btnFirst.Name = "btnFirst"
        Me.btnFirst.Size = New System.Drawing.Size(75, 25)
        Me.btnFirst.TabIndex = 0
        Me.btnFirst.Text = "<<"
        Me.btnFirst.UseVisualStyleBackColor = True
        '
        'btnPrevious
        '
        Me.btnPrevious.Location = New System.Drawing.Point(150, 330)
        Me.btnPrevious.Name = "btnPrevious"
        Me.btnPrevious.Size = New System.Drawing.Size(75, 25)
        Me.btnPrevious.TabIndex = 1
        Me.btnPrevious.Text = "<"
        Me.btnPrevious.UseVisualStyleBackColor = True
        '
        'btnNext
        '
        Me.btnNext.Location = New System.Drawing.Point(230, 330)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(75, 25)
        Me.btnNext.TabIndex = 2
        Me.btnNext.Text = ">"
        Me.btnNext.UseVisualStyleBackColor = True
        '
        'btnLast
        '
        Me.btnLast.Location = New System.Drawing.Point(310, 330)
        Me.btnLast.Name = "btnLast"
        Me.btnLast.Size = New System.Drawing.Size(75, 25)
        Me.btnLast.TabIndex = 3
        Me.btnLast.Text = ">>"
        Me.btnLast.UseVisualStyleBackColor = True
        '
        'btn印刷プレビュー
        '
        Me.btn印刷プレビュー.Location = New System.Drawing.Point(710, 330)
        Me.btn印刷プレビュー.Name = "btn印刷プレビュー"
        Me.btn印刷プレビュー.Size = New System.Drawing.Size(75, 25)
        Me.btn印刷プレビュー.TabIndex = 4
        Me.btn印刷プレビュー.Text = "印刷"
        Me.btn印刷プレビュー.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(795, 330)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 25)
        Me.Button1.TabIndex = 5
        Me.Button1.Text = "メール送信"
        Me.Button1.UseVisualStyleBackColor = True
        '
        '実施記録兼確認書
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(900, 370)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lbl宛先)
        Me.Controls.Add(Me.Label78)
        Me.Controls.Add(Me.lbl作成日付年)
        Me.Controls.Add(Me.Label79)
        Me.Controls.Add(Me.lbl作成日付月)
        Me.Controls.Add(Me.Label80)
        Me.Controls.Add(Me.lbl作成日付日)
        Me.Controls.Add(Me.Label81)
        Me.Controls.Add(Me.Label82)
        Me.Controls.Add(Me.lbl年)
        Me.Controls.Add(Me.Label83)
        Me.Controls.Add(Me.lbl月)
        Me.Controls.Add(Me.Label84)
        Me.Controls.Add(Me.Label85)
        Me.Controls.Add(Me.lbl利用者)
        Me.Controls.Add(Me.Label86)
        Me.Controls.Add(Me.lbl住所)
        Me.Controls.Add(Me.Label87)
        Me.Controls.Add(Me.lbl連絡先)
        Me.Controls.Add(Me.Label88)
        Me.Controls.Add(Me.lblサービス内容)
        Me.Controls.Add(Me.Label89)
        Me.Controls.Add(Me.lbl介護スタッフ)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label50)
        Me.Controls.Add(Me.lblWeekDay0)
        Me.Controls.Add(Me.lbl計1)
        Me.Controls.Add(Me.lbl実1)
        Me.Controls.Add(Me.Label51)
        Me.Controls.Add(Me.lblWeekDay1)
        Me.Controls.Add(Me.lbl計2)
        Me.Controls.Add(Me.lbl実2)
        Me.Controls.Add(Me.Label52)
        Me.Controls.Add(Me.lblWeekDay2)
        Me.Controls.Add(Me.lbl計3)
        Me.Controls.Add(Me.lbl実3)
        Me.Controls.Add(Me.Label53)
        Me.Controls.Add(Me.lblWeekDay3)
        Me.Controls.Add(Me.lbl計4)
        Me.Controls.Add(Me.lbl実4)
        Me.Controls.Add(Me.Label54)
        Me.Controls.Add(Me.lblWeekDay4)
        Me.Controls.Add(Me.lbl計5)
        Me.Controls.Add(Me.lbl実5)
        Me.Controls.Add(Me.Label55)
        Me.Controls.Add(Me.lblWeekDay5)
        Me.Controls.Add(Me.lbl計6)
        Me.Controls.Add(Me.lbl実6)
        Me.Controls.Add(Me.Label56)
        Me.Controls.Add(Me.lblWeekDay6)
        Me.Controls.Add(Me.lbl計7)
        Me.Controls.Add(Me.lbl実7)
        Me.Controls.Add(Me.Label57)
        Me.Controls.Add(Me.lblWeekDay7)
        Me.Controls.Add(Me.lbl計8)
        Me.Controls.Add(Me.lbl実8)
        Me.Controls.Add(Me.Label58)
        Me.Controls.Add(Me.lblWeekDay8)
        Me.Controls.Add(Me.lbl計9)
        Me.Controls.Add(Me.lbl実9)
        Me.Controls.Add(Me.Label59)
        Me.Controls.Add(Me.lblWeekDay9)
        Me.Controls.Add(Me.lbl計10)
        Me.Controls.Add(Me.lbl実10)
        Me.Controls.Add(Me.Label60)
        Me.Controls.Add(Me.lblWeekDay10)
        Me.Controls.Add(Me.lbl計11)
        Me.Controls.Add(Me.lbl実11)
        Me.Controls.Add(Me.Label61)
        Me.Controls.Add(Me.lblWeekDay11)
        Me.Controls.Add(Me.lbl計12)
        Me.Controls.Add(Me.lbl実12)
        Me.Controls.Add(Me.Label62)
        Me.Controls.Add(Me.lblWeekDay12)
        Me.Controls.Add(Me.lbl計13)
        Me.Controls.Add(Me.lbl実13)
        Me.Controls.Add(Me.Label63)
        Me.Controls.Add(Me.lblWeekDay13)
        Me.Controls.Add(Me.lbl計14)
        Me.Controls.Add(Me.lbl実14)
        Me.Controls.Add(Me.Label64)
        Me.Controls.Add(Me.lblWeekDay14)
        Me.Controls.Add(Me.lbl計15)
        Me.Controls.Add(Me.lbl実15)
        Me.Controls.Add(Me.Label65)
        Me.Controls.Add(Me.lblWeekDay15)
        Me.Controls.Add(Me.lbl計16)
        Me.Controls.Add(Me.lbl実16)
        Me.Controls.Add(Me.Label66)
        Me.Controls.Add(Me.lblWeekDay16)
        Me.Controls.Add(Me.lbl計17)
        Me.Controls.Add(Me.lbl実17)
        Me.Controls.Add(Me.Label67)
        Me.Controls.Add(Me.lblWeekDay17)
        Me.Controls.Add(Me.lbl計18)
        Me.Controls.Add(Me.lbl実18)
        Me.Controls.Add(Me.Label68)
        Me.Controls.Add(Me.lblWeekDay18)
        Me.Controls.Add(Me.lbl計19)
        Me.Controls.Add(Me.lbl実19)
        Me.Controls.Add(Me.Label69)
        Me.Controls.Add(Me.lblWeekDay19)
        Me.Controls.Add(Me.lbl計20)
        Me.Controls.Add(Me.lbl実20)
        Me.Controls.Add(Me.Label70)
        Me.Controls.Add(Me.lblWeekDay20)
        Me.Controls.Add(Me.lbl計21)
        Me.Controls.Add(Me.lbl実21)
        Me.Controls.Add(Me.Label71)
        Me.Controls.Add(Me.lblWeekDay21)
        Me.Controls.Add(Me.lbl計22)
        Me.Controls.Add(Me.lbl実22)
        Me.Controls.Add(Me.Label72)
        Me.Controls.Add(Me.lblWeekDay22)
        Me.Controls.Add(Me.lbl計23)
        Me.Controls.Add(Me.lbl実23)
        Me.Controls.Add(Me.Label73)
        Me.Controls.Add(Me.lblWeekDay23)
        Me.Controls.Add(Me.lbl計24)
        Me.Controls.Add(Me.lbl実24)
        Me.Controls.Add(Me.Label74)
        Me.Controls.Add(Me.lblWeekDay24)
        Me.Controls.Add(Me.lbl計25)
        Me.Controls.Add(Me.lbl実25)
        Me.Controls.Add(Me.Label75)
        Me.Controls.Add(Me.lblWeekDay25)
        Me.Controls.Add(Me.lbl計26)
        Me.Controls.Add(Me.lbl実26)
        Me.Controls.Add(Me.Label76)
        Me.Controls.Add(Me.lblWeekDay26)
        Me.Controls.Add(Me.lbl計27)
        Me.Controls.Add(Me.lbl実27)
        Me.Controls.Add(Me.Label77)
        Me.Controls.Add(Me.lblWeekDay27)
        Me.Controls.Add(Me.lbl計28)
        Me.Controls.Add(Me.lbl実28)
        Me.Controls.Add(Me.lbl29)
        Me.Controls.Add(Me.lblWeekDay28)
        Me.Controls.Add(Me.lbl計29)
        Me.Controls.Add(Me.lbl実29)
        Me.Controls.Add(Me.lbl30)
        Me.Controls.Add(Me.lblWeekDay29)
        Me.Controls.Add(Me.lbl計30)
        Me.Controls.Add(Me.lbl実30)
        Me.Controls.Add(Me.lbl31)
        Me.Controls.Add(Me.lblWeekDay30)
        Me.Controls.Add(Me.lbl計31)
        Me.Controls.Add(Me.lbl実31)
        Me.Controls.Add(Me.btnFirst)
        Me.Controls.Add(Me.btnPrevious)
        Me.Controls.Add(Me.btnNext)
        Me.Controls.Add(Me.btnLast)
        Me.Controls.Add(Me.btn印刷プレビュー)
        Me.Controls.Add(Me.Button1)
        Me.Name = "実施記録兼確認書"
        Me.Text = "実施記録兼確認書"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents btnFirst As System.Windows.Forms.Button
    Friend WithEvents btnLast As System.Windows.Forms.Button
End Class
