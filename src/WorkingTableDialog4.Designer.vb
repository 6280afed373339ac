<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class WorkingTableDialog4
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.grpHrs = New System.Windows.Forms.GroupBox()
        Me.tglHrs24 = New System.Windows.Forms.RadioButton()
        Me.tglHrs18 = New System.Windows.Forms.RadioButton()
        Me.tglHrs23 = New System.Windows.Forms.RadioButton()
        Me.tglHrs12 = New System.Windows.Forms.RadioButton()
        Me.tglHrs17 = New System.Windows.Forms.RadioButton()
        Me.tglHrs22 = New System.Windows.Forms.RadioButton()
        Me.tglHrs6 = New System.Windows.Forms.RadioButton()
        Me.tglHrs16 = New System.Windows.Forms.RadioButton()
        Me.tglHrs11 = New System.Windows.Forms.RadioButton()
        Me.tglHrs21 = New System.Windows.Forms.RadioButton()
        Me.tglHrs10 = New System.Windows.Forms.RadioButton()
        Me.tglHrs15 = New System.Windows.Forms.RadioButton()
        Me.tglHrs5 = New System.Windows.Forms.RadioButton()
        Me.tglHrs20 = New System.Windows.Forms.RadioButton()
        Me.tglHrs9 = New System.Windows.Forms.RadioButton()
        Me.tglHrs14 = New System.Windows.Forms.RadioButton()
        Me.tglHrs4 = New System.Windows.Forms.RadioButton()
        Me.tglHrs19 = New System.Windows.Forms.RadioButton()
        Me.tglHrs8 = New System.Windows.Forms.RadioButton()
        Me.tglHrs13 = New System.Windows.Forms.RadioButton()
        Me.tglHrs3 = New System.Windows.Forms.RadioButton()
        Me.tglHrs7 = New System.Windows.Forms.RadioButton()
        Me.tglHrs2 = New System.Windows.Forms.RadioButton()
        Me.tglHrs1 = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.grpMins = New System.Windows.Forms.GroupBox()
        Me.tglMins55 = New System.Windows.Forms.RadioButton()
        Me.tglMins40 = New System.Windows.Forms.RadioButton()
        Me.tglMins50 = New System.Windows.Forms.RadioButton()
        Me.tglMins25 = New System.Windows.Forms.RadioButton()
        Me.tglMins35 = New System.Windows.Forms.RadioButton()
        Me.tglMins45 = New System.Windows.Forms.RadioButton()
        Me.tglMins20 = New System.Windows.Forms.RadioButton()
        Me.tglMins30 = New System.Windows.Forms.RadioButton()
        Me.tglMins10 = New System.Windows.Forms.RadioButton()
        Me.tglMins15 = New System.Windows.Forms.RadioButton()
        Me.tglMins05 = New System.Windows.Forms.RadioButton()
        Me.tglMins00 = New System.Windows.Forms.RadioButton()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.grpHrs.SuspendLayout()
        Me.grpMins.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(93, 123)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 27)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 21)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 21)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "キャンセル"
        '
        'grpHrs
        '
        Me.grpHrs.Controls.Add(Me.tglHrs24)
        Me.grpHrs.Controls.Add(Me.tglHrs18)
        Me.grpHrs.Controls.Add(Me.tglHrs23)
        Me.grpHrs.Controls.Add(Me.tglHrs12)
        Me.grpHrs.Controls.Add(Me.tglHrs17)
        Me.grpHrs.Controls.Add(Me.tglHrs22)
        Me.grpHrs.Controls.Add(Me.tglHrs6)
        Me.grpHrs.Controls.Add(Me.tglHrs16)
        Me.grpHrs.Controls.Add(Me.tglHrs11)
        Me.grpHrs.Controls.Add(Me.tglHrs21)
        Me.grpHrs.Controls.Add(Me.tglHrs10)
        Me.grpHrs.Controls.Add(Me.tglHrs15)
        Me.grpHrs.Controls.Add(Me.tglHrs5)
        Me.grpHrs.Controls.Add(Me.tglHrs20)
        Me.grpHrs.Controls.Add(Me.tglHrs9)
        Me.grpHrs.Controls.Add(Me.tglHrs14)
        Me.grpHrs.Controls.Add(Me.tglHrs4)
        Me.grpHrs.Controls.Add(Me.tglHrs19)
        Me.grpHrs.Controls.Add(Me.tglHrs8)
        Me.grpHrs.Controls.Add(Me.tglHrs13)
        Me.grpHrs.Controls.Add(Me.tglHrs3)
        Me.grpHrs.Controls.Add(Me.tglHrs7)
        Me.grpHrs.Controls.Add(Me.tglHrs2)
        Me.grpHrs.Controls.Add(Me.tglHrs1)
        Me.grpHrs.Location = New System.Drawing.Point(6, 22)
        Me.grpHrs.Name = "grpHrs"
        Me.grpHrs.Size = New System.Drawing.Size(155, 92)
        Me.grpHrs.TabIndex = 33
        Me.grpHrs.TabStop = False
        '
        'tglHrs24
        '
        Me.tglHrs24.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglHrs24.AutoSize = True
        Me.tglHrs24.Location = New System.Drawing.Point(124, 67)
        Me.tglHrs24.Name = "tglHrs24"
        Me.tglHrs24.Size = New System.Drawing.Size(27, 22)
        Me.tglHrs24.TabIndex = 24
        Me.tglHrs24.TabStop = True
        Me.tglHrs24.Text = "24"
        Me.tglHrs24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tglHrs24.UseVisualStyleBackColor = True
        '
        'tglHrs18
        '
        Me.tglHrs18.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglHrs18.AutoSize = True
        Me.tglHrs18.Location = New System.Drawing.Point(124, 47)
        Me.tglHrs18.Name = "tglHrs18"
        Me.tglHrs18.Size = New System.Drawing.Size(27, 22)
        Me.tglHrs18.TabIndex = 18
        Me.tglHrs18.TabStop = True
        Me.tglHrs18.Text = "18"
        Me.tglHrs18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tglHrs18.UseVisualStyleBackColor = True
        '
        'tglHrs23
        '
        Me.tglHrs23.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglHrs23.AutoSize = True
        Me.tglHrs23.Location = New System.Drawing.Point(99, 67)
        Me.tglHrs23.Name = "tglHrs23"
        Me.tglHrs23.Size = New System.Drawing.Size(27, 22)
        Me.tglHrs23.TabIndex = 23
        Me.tglHrs23.TabStop = True
        Me.tglHrs23.Text = "23"
        Me.tglHrs23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tglHrs23.UseVisualStyleBackColor = True
        '
        'tglHrs12
        '
        Me.tglHrs12.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglHrs12.AutoSize = True
        Me.tglHrs12.Location = New System.Drawing.Point(124, 27)
        Me.tglHrs12.Name = "tglHrs12"
        Me.tglHrs12.Size = New System.Drawing.Size(27, 22)
        Me.tglHrs12.TabIndex = 12
        Me.tglHrs12.TabStop = True
        Me.tglHrs12.Text = "12"
        Me.tglHrs12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tglHrs12.UseVisualStyleBackColor = True
        '
        'tglHrs17
        '
        Me.tglHrs17.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglHrs17.AutoSize = True
        Me.tglHrs17.Location = New System.Drawing.Point(99, 47)
        Me.tglHrs17.Name = "tglHrs17"
        Me.tglHrs17.Size = New System.Drawing.Size(27, 22)
        Me.tglHrs17.TabIndex = 17
        Me.tglHrs17.TabStop = True
        Me.tglHrs17.Text = "17"
        Me.tglHrs17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tglHrs17.UseVisualStyleBackColor = True
        '
        'tglHrs22
        '
        Me.tglHrs22.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglHrs22.AutoSize = True
        Me.tglHrs22.Location = New System.Drawing.Point(74, 67)
        Me.tglHrs22.Name = "tglHrs22"
        Me.tglHrs22.Size = New System.Drawing.Size(27, 22)
        Me.tglHrs22.TabIndex = 22
        Me.tglHrs22.TabStop = True
        Me.tglHrs22.Text = "22"
        Me.tglHrs22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tglHrs22.UseVisualStyleBackColor = True
        '
        'tglHrs6
        '
        Me.tglHrs6.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglHrs6.AutoSize = True
        Me.tglHrs6.Location = New System.Drawing.Point(124, 7)
        Me.tglHrs6.Name = "tglHrs6"
        Me.tglHrs6.Size = New System.Drawing.Size(25, 22)
        Me.tglHrs6.TabIndex = 6
        Me.tglHrs6.TabStop = True
        Me.tglHrs6.Text = " 6"
        Me.tglHrs6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tglHrs6.UseVisualStyleBackColor = True
        '
        'tglHrs16
        '
        Me.tglHrs16.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglHrs16.AutoSize = True
        Me.tglHrs16.Location = New System.Drawing.Point(75, 47)
        Me.tglHrs16.Name = "tglHrs16"
        Me.tglHrs16.Size = New System.Drawing.Size(27, 22)
        Me.tglHrs16.TabIndex = 16
        Me.tglHrs16.TabStop = True
        Me.tglHrs16.Text = "16"
        Me.tglHrs16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tglHrs16.UseVisualStyleBackColor = True
        '
        'tglHrs11
        '
        Me.tglHrs11.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglHrs11.AutoSize = True
        Me.tglHrs11.Location = New System.Drawing.Point(99, 27)
        Me.tglHrs11.Name = "tglHrs11"
        Me.tglHrs11.Size = New System.Drawing.Size(27, 22)
        Me.tglHrs11.TabIndex = 11
        Me.tglHrs11.TabStop = True
        Me.tglHrs11.Text = "11"
        Me.tglHrs11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tglHrs11.UseVisualStyleBackColor = True
        '
        'tglHrs21
        '
        Me.tglHrs21.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglHrs21.AutoSize = True
        Me.tglHrs21.Location = New System.Drawing.Point(50, 67)
        Me.tglHrs21.Name = "tglHrs21"
        Me.tglHrs21.Size = New System.Drawing.Size(27, 22)
        Me.tglHrs21.TabIndex = 21
        Me.tglHrs21.TabStop = True
        Me.tglHrs21.Text = "21"
        Me.tglHrs21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tglHrs21.UseVisualStyleBackColor = True
        '
        'tglHrs10
        '
        Me.tglHrs10.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglHrs10.AutoSize = True
        Me.tglHrs10.Location = New System.Drawing.Point(74, 27)
        Me.tglHrs10.Name = "tglHrs10"
        Me.tglHrs10.Size = New System.Drawing.Size(27, 22)
        Me.tglHrs10.TabIndex = 10
        Me.tglHrs10.TabStop = True
        Me.tglHrs10.Text = "10"
        Me.tglHrs10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tglHrs10.UseVisualStyleBackColor = True
        '
        'tglHrs15
        '
        Me.tglHrs15.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglHrs15.AutoSize = True
        Me.tglHrs15.Location = New System.Drawing.Point(50, 47)
        Me.tglHrs15.Name = "tglHrs15"
        Me.tglHrs15.Size = New System.Drawing.Size(27, 22)
        Me.tglHrs15.TabIndex = 15
        Me.tglHrs15.TabStop = True
        Me.tglHrs15.Text = "15"
        Me.tglHrs15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tglHrs15.UseVisualStyleBackColor = True
        '
        'tglHrs5
        '
        Me.tglHrs5.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglHrs5.AutoSize = True
        Me.tglHrs5.Location = New System.Drawing.Point(99, 7)
        Me.tglHrs5.Name = "tglHrs5"
        Me.tglHrs5.Size = New System.Drawing.Size(25, 22)
        Me.tglHrs5.TabIndex = 5
        Me.tglHrs5.TabStop = True
        Me.tglHrs5.Text = " 5"
        Me.tglHrs5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tglHrs5.UseVisualStyleBackColor = True
        '
        'tglHrs20
        '
        Me.tglHrs20.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglHrs20.AutoSize = True
        Me.tglHrs20.Location = New System.Drawing.Point(25, 67)
        Me.tglHrs20.Name = "tglHrs20"
        Me.tglHrs20.Size = New System.Drawing.Size(27, 22)
        Me.tglHrs20.TabIndex = 20
        Me.tglHrs20.TabStop = True
        Me.tglHrs20.Text = "20"
        Me.tglHrs20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tglHrs20.UseVisualStyleBackColor = True
        '
        'tglHrs9
        '
        Me.tglHrs9.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglHrs9.AutoSize = True
        Me.tglHrs9.Location = New System.Drawing.Point(50, 27)
        Me.tglHrs9.Name = "tglHrs9"
        Me.tglHrs9.Size = New System.Drawing.Size(25, 22)
        Me.tglHrs9.TabIndex = 9
        Me.tglHrs9.TabStop = True
        Me.tglHrs9.Text = " 9"
        Me.tglHrs9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tglHrs9.UseVisualStyleBackColor = True
        '
        'tglHrs14
        '
        Me.tglHrs14.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglHrs14.AutoSize = True
        Me.tglHrs14.Location = New System.Drawing.Point(25, 47)
        Me.tglHrs14.Name = "tglHrs14"
        Me.tglHrs14.Size = New System.Drawing.Size(27, 22)
        Me.tglHrs14.TabIndex = 14
        Me.tglHrs14.TabStop = True
        Me.tglHrs14.Text = "14"
        Me.tglHrs14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tglHrs14.UseVisualStyleBackColor = True
        '
        'tglHrs4
        '
        Me.tglHrs4.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglHrs4.AutoSize = True
        Me.tglHrs4.Location = New System.Drawing.Point(75, 7)
        Me.tglHrs4.Name = "tglHrs4"
        Me.tglHrs4.Size = New System.Drawing.Size(25, 22)
        Me.tglHrs4.TabIndex = 4
        Me.tglHrs4.TabStop = True
        Me.tglHrs4.Text = " 4"
        Me.tglHrs4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tglHrs4.UseVisualStyleBackColor = True
        '
        'tglHrs19
        '
        Me.tglHrs19.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglHrs19.AutoSize = True
        Me.tglHrs19.Location = New System.Drawing.Point(0, 67)
        Me.tglHrs19.Name = "tglHrs19"
        Me.tglHrs19.Size = New System.Drawing.Size(27, 22)
        Me.tglHrs19.TabIndex = 19
        Me.tglHrs19.TabStop = True
        Me.tglHrs19.Text = "19"
        Me.tglHrs19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tglHrs19.UseVisualStyleBackColor = True
        '
        'tglHrs8
        '
        Me.tglHrs8.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglHrs8.AutoSize = True
        Me.tglHrs8.Location = New System.Drawing.Point(25, 27)
        Me.tglHrs8.Name = "tglHrs8"
        Me.tglHrs8.Size = New System.Drawing.Size(25, 22)
        Me.tglHrs8.TabIndex = 8
        Me.tglHrs8.TabStop = True
        Me.tglHrs8.Text = " 8"
        Me.tglHrs8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tglHrs8.UseVisualStyleBackColor = True
        '
        'tglHrs13
        '
        Me.tglHrs13.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglHrs13.AutoSize = True
        Me.tglHrs13.Location = New System.Drawing.Point(0, 47)
        Me.tglHrs13.Name = "tglHrs13"
        Me.tglHrs13.Size = New System.Drawing.Size(27, 22)
        Me.tglHrs13.TabIndex = 13
        Me.tglHrs13.TabStop = True
        Me.tglHrs13.Text = "13"
        Me.tglHrs13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tglHrs13.UseVisualStyleBackColor = True
        '
        'tglHrs3
        '
        Me.tglHrs3.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglHrs3.AutoSize = True
        Me.tglHrs3.Location = New System.Drawing.Point(50, 7)
        Me.tglHrs3.Name = "tglHrs3"
        Me.tglHrs3.Size = New System.Drawing.Size(25, 22)
        Me.tglHrs3.TabIndex = 3
        Me.tglHrs3.TabStop = True
        Me.tglHrs3.Text = " 3"
        Me.tglHrs3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tglHrs3.UseVisualStyleBackColor = True
        '
        'tglHrs7
        '
        Me.tglHrs7.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglHrs7.AutoSize = True
        Me.tglHrs7.Location = New System.Drawing.Point(0, 27)
        Me.tglHrs7.Name = "tglHrs7"
        Me.tglHrs7.Size = New System.Drawing.Size(25, 22)
        Me.tglHrs7.TabIndex = 7
        Me.tglHrs7.TabStop = True
        Me.tglHrs7.Text = " 7"
        Me.tglHrs7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tglHrs7.UseVisualStyleBackColor = True
        '
        'tglHrs2
        '
        Me.tglHrs2.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglHrs2.AutoSize = True
        Me.tglHrs2.Location = New System.Drawing.Point(25, 7)
        Me.tglHrs2.Name = "tglHrs2"
        Me.tglHrs2.Size = New System.Drawing.Size(25, 22)
        Me.tglHrs2.TabIndex = 2
        Me.tglHrs2.TabStop = True
        Me.tglHrs2.Text = " 2"
        Me.tglHrs2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tglHrs2.UseVisualStyleBackColor = True
        '
        'tglHrs1
        '
        Me.tglHrs1.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglHrs1.AutoSize = True
        Me.tglHrs1.Location = New System.Drawing.Point(0, 7)
        Me.tglHrs1.Name = "tglHrs1"
        Me.tglHrs1.Size = New System.Drawing.Size(25, 22)
        Me.tglHrs1.TabIndex = 1
        Me.tglHrs1.TabStop = True
        Me.tglHrs1.Text = " 1"
        Me.tglHrs1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tglHrs1.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(74, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(21, 13)
        Me.Label1.TabIndex = 32
        Me.Label1.Text = "時"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(197, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(21, 13)
        Me.Label2.TabIndex = 31
        Me.Label2.Text = "分"
        '
        'grpMins
        '
        Me.grpMins.Controls.Add(Me.tglMins55)
        Me.grpMins.Controls.Add(Me.tglMins40)
        Me.grpMins.Controls.Add(Me.tglMins50)
        Me.grpMins.Controls.Add(Me.tglMins25)
        Me.grpMins.Controls.Add(Me.tglMins35)
        Me.grpMins.Controls.Add(Me.tglMins45)
        Me.grpMins.Controls.Add(Me.tglMins20)
        Me.grpMins.Controls.Add(Me.tglMins30)
        Me.grpMins.Controls.Add(Me.tglMins10)
        Me.grpMins.Controls.Add(Me.tglMins15)
        Me.grpMins.Controls.Add(Me.tglMins05)
        Me.grpMins.Controls.Add(Me.tglMins00)
        Me.grpMins.Location = New System.Drawing.Point(166, 24)
        Me.grpMins.Name = "grpMins"
        Me.grpMins.Size = New System.Drawing.Size(79, 88)
        Me.grpMins.TabIndex = 34
        Me.grpMins.TabStop = False
        '
        'tglMins55
        '
        Me.tglMins55.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglMins55.AutoSize = True
        Me.tglMins55.Location = New System.Drawing.Point(50, 65)
        Me.tglMins55.Name = "tglMins55"
        Me.tglMins55.Size = New System.Drawing.Size(27, 22)
        Me.tglMins55.TabIndex = 9
        Me.tglMins55.TabStop = True
        Me.tglMins55.Text = "55"
        Me.tglMins55.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tglMins55.UseVisualStyleBackColor = True
        '
        'tglMins40
        '
        Me.tglMins40.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglMins40.AutoSize = True
        Me.tglMins40.Location = New System.Drawing.Point(50, 45)
        Me.tglMins40.Name = "tglMins40"
        Me.tglMins40.Size = New System.Drawing.Size(27, 22)
        Me.tglMins40.TabIndex = 8
        Me.tglMins40.TabStop = True
        Me.tglMins40.Text = "40"
        Me.tglMins40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tglMins40.UseVisualStyleBackColor = True
        '
        'tglMins50
        '
        Me.tglMins50.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglMins50.AutoSize = True
        Me.tglMins50.Location = New System.Drawing.Point(25, 65)
        Me.tglMins50.Name = "tglMins50"
        Me.tglMins50.Size = New System.Drawing.Size(27, 22)
        Me.tglMins50.TabIndex = 7
        Me.tglMins50.TabStop = True
        Me.tglMins50.Text = "50"
        Me.tglMins50.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tglMins50.UseVisualStyleBackColor = True
        '
        'tglMins25
        '
        Me.tglMins25.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglMins25.AutoSize = True
        Me.tglMins25.Location = New System.Drawing.Point(50, 25)
        Me.tglMins25.Name = "tglMins25"
        Me.tglMins25.Size = New System.Drawing.Size(27, 22)
        Me.tglMins25.TabIndex = 12
        Me.tglMins25.TabStop = True
        Me.tglMins25.Text = "25"
        Me.tglMins25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tglMins25.UseVisualStyleBackColor = True
        '
        'tglMins35
        '
        Me.tglMins35.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglMins35.AutoSize = True
        Me.tglMins35.Location = New System.Drawing.Point(25, 45)
        Me.tglMins35.Name = "tglMins35"
        Me.tglMins35.Size = New System.Drawing.Size(27, 22)
        Me.tglMins35.TabIndex = 11
        Me.tglMins35.TabStop = True
        Me.tglMins35.Text = "35"
        Me.tglMins35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tglMins35.UseVisualStyleBackColor = True
        '
        'tglMins45
        '
        Me.tglMins45.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglMins45.AutoSize = True
        Me.tglMins45.Location = New System.Drawing.Point(0, 65)
        Me.tglMins45.Name = "tglMins45"
        Me.tglMins45.Size = New System.Drawing.Size(27, 22)
        Me.tglMins45.TabIndex = 10
        Me.tglMins45.TabStop = True
        Me.tglMins45.Text = "45"
        Me.tglMins45.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tglMins45.UseVisualStyleBackColor = True
        '
        'tglMins20
        '
        Me.tglMins20.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglMins20.AutoSize = True
        Me.tglMins20.Location = New System.Drawing.Point(25, 25)
        Me.tglMins20.Name = "tglMins20"
        Me.tglMins20.Size = New System.Drawing.Size(27, 22)
        Me.tglMins20.TabIndex = 3
        Me.tglMins20.TabStop = True
        Me.tglMins20.Text = "20"
        Me.tglMins20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tglMins20.UseVisualStyleBackColor = True
        '
        'tglMins30
        '
        Me.tglMins30.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglMins30.AutoSize = True
        Me.tglMins30.Location = New System.Drawing.Point(0, 45)
        Me.tglMins30.Name = "tglMins30"
        Me.tglMins30.Size = New System.Drawing.Size(27, 22)
        Me.tglMins30.TabIndex = 2
        Me.tglMins30.TabStop = True
        Me.tglMins30.Text = "30"
        Me.tglMins30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tglMins30.UseVisualStyleBackColor = True
        '
        'tglMins10
        '
        Me.tglMins10.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglMins10.AutoSize = True
        Me.tglMins10.Location = New System.Drawing.Point(50, 5)
        Me.tglMins10.Name = "tglMins10"
        Me.tglMins10.Size = New System.Drawing.Size(27, 22)
        Me.tglMins10.TabIndex = 1
        Me.tglMins10.TabStop = True
        Me.tglMins10.Text = "10"
        Me.tglMins10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tglMins10.UseVisualStyleBackColor = True
        '
        'tglMins15
        '
        Me.tglMins15.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglMins15.AutoSize = True
        Me.tglMins15.Location = New System.Drawing.Point(0, 25)
        Me.tglMins15.Name = "tglMins15"
        Me.tglMins15.Size = New System.Drawing.Size(27, 22)
        Me.tglMins15.TabIndex = 6
        Me.tglMins15.TabStop = True
        Me.tglMins15.Text = "15"
        Me.tglMins15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tglMins15.UseVisualStyleBackColor = True
        '
        'tglMins05
        '
        Me.tglMins05.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglMins05.AutoSize = True
        Me.tglMins05.Location = New System.Drawing.Point(25, 5)
        Me.tglMins05.Name = "tglMins05"
        Me.tglMins05.Size = New System.Drawing.Size(25, 22)
        Me.tglMins05.TabIndex = 5
        Me.tglMins05.TabStop = True
        Me.tglMins05.Text = " 5"
        Me.tglMins05.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tglMins05.UseVisualStyleBackColor = True
        '
        'tglMins00
        '
        Me.tglMins00.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglMins00.AutoSize = True
        Me.tglMins00.Location = New System.Drawing.Point(0, 5)
        Me.tglMins00.Name = "tglMins00"
        Me.tglMins00.Size = New System.Drawing.Size(25, 22)
        Me.tglMins00.TabIndex = 4
        Me.tglMins00.TabStop = True
        Me.tglMins00.Text = " 0"
        Me.tglMins00.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tglMins00.UseVisualStyleBackColor = True
        '
        'WorkingTableDialog4
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(251, 161)
        Me.ControlBox = False
        Me.Controls.Add(Me.grpHrs)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.grpMins)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "WorkingTableDialog4"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.grpHrs.ResumeLayout(False)
        Me.grpHrs.PerformLayout()
        Me.grpMins.ResumeLayout(False)
        Me.grpMins.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents grpHrs As System.Windows.Forms.GroupBox
    Friend WithEvents tglHrs24 As System.Windows.Forms.RadioButton
    Friend WithEvents tglHrs18 As System.Windows.Forms.RadioButton
    Friend WithEvents tglHrs23 As System.Windows.Forms.RadioButton
    Friend WithEvents tglHrs12 As System.Windows.Forms.RadioButton
    Friend WithEvents tglHrs17 As System.Windows.Forms.RadioButton
    Friend WithEvents tglHrs22 As System.Windows.Forms.RadioButton
    Friend WithEvents tglHrs6 As System.Windows.Forms.RadioButton
    Friend WithEvents tglHrs16 As System.Windows.Forms.RadioButton
    Friend WithEvents tglHrs11 As System.Windows.Forms.RadioButton
    Friend WithEvents tglHrs21 As System.Windows.Forms.RadioButton
    Friend WithEvents tglHrs10 As System.Windows.Forms.RadioButton
    Friend WithEvents tglHrs15 As System.Windows.Forms.RadioButton
    Friend WithEvents tglHrs5 As System.Windows.Forms.RadioButton
    Friend WithEvents tglHrs20 As System.Windows.Forms.RadioButton
    Friend WithEvents tglHrs9 As System.Windows.Forms.RadioButton
    Friend WithEvents tglHrs14 As System.Windows.Forms.RadioButton
    Friend WithEvents tglHrs4 As System.Windows.Forms.RadioButton
    Friend WithEvents tglHrs19 As System.Windows.Forms.RadioButton
    Friend WithEvents tglHrs8 As System.Windows.Forms.RadioButton
    Friend WithEvents tglHrs13 As System.Windows.Forms.RadioButton
    Friend WithEvents tglHrs3 As System.Windows.Forms.RadioButton
    Friend WithEvents tglHrs7 As System.Windows.Forms.RadioButton
    Friend WithEvents tglHrs2 As System.Windows.Forms.RadioButton
    Friend WithEvents tglHrs1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents grpMins As System.Windows.Forms.GroupBox
    Friend WithEvents tglMins55 As System.Windows.Forms.RadioButton
    Friend WithEvents tglMins40 As System.Windows.Forms.RadioButton
    Friend WithEvents tglMins50 As System.Windows.Forms.RadioButton
    Friend WithEvents tglMins25 As System.Windows.Forms.RadioButton
    Friend WithEvents tglMins35 As System.Windows.Forms.RadioButton
    Friend WithEvents tglMins45 As System.Windows.Forms.RadioButton
    Friend WithEvents tglMins20 As System.Windows.Forms.RadioButton
    Friend WithEvents tglMins30 As System.Windows.Forms.RadioButton
    Friend WithEvents tglMins10 As System.Windows.Forms.RadioButton
    Friend WithEvents tglMins15 As System.Windows.Forms.RadioButton
    Friend WithEvents tglMins05 As System.Windows.Forms.RadioButton
    Friend WithEvents tglMins00 As System.Windows.Forms.RadioButton

End Class
