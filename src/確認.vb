''' <summary>
''' Checks that every required field on the 登録 form is filled in before moving on to 担当割当. The one
''' routine walks the form's three tab pages in order: office details on page 0, staff details on
''' page 1 and user details on page 2. It stops at the first field it finds unfilled. For that field
''' it shows an OK-only message naming it, switches 登録.TabControl1 to the page holding it and puts
''' focus on the control. Only when every check passes is 担当割当 shown and 登録 hidden; the module keeps
''' no state of its own and works directly on the two forms.
''' </summary>
Module 確認

    ''' <summary>
    ''' Each If block below follows one pattern: test a control for its unfilled value, show a
    ''' message, select the tab page, select the control, and return. Because every block ends in
    ''' Exit Sub, one call reports at most one missing field, and the order of the blocks decides
    ''' which one the user sees first. What counts as unfilled differs by field: empty text for
    ''' most, a lone separator or a leading space for formatted fields, and no checked box for day
    ''' and gender choices.
    ''' </summary>
    Public Sub 必須項目確認()
        ' Holds the MsgBox return value; with MsgBoxStyle.OkOnly the only button is OK, so the
        ' result is not tested anywhere below.
        Dim e As Integer
        ' Plain text fields count as unfilled only when their text is exactly empty; a value made
        ' only of spaces passes this test.
        If 登録.txt事業所番号.Text = "" Then
            ' The message is the field name in 「」 brackets plus a shared instruction line, joined
            ' with vbCrLf so the instruction starts on its own line.
            e = MsgBox("「事業所番号」が未記入です。" & vbCrLf & _
                       "他に未記入箇所がないかチェックの上、すべて記入されたら「登録／更新」ボタンを押し、データを登録／更新後、再度「利用者」入力画面の「担当割当へ」ボタンを押してください。", MsgBoxStyle.OkOnly)
            登録.TabControl1.SelectedIndex = 0
            登録.txt事業所番号.Select()
            ' Returning here leaves 登録 visible and 担当割当 not shown, so the user can fill the field
            ' and run the check again.
            Exit Sub
        End If
        If 登録.txt事業所名.Text = "" Then
            e = MsgBox("「事業所名」が未記入です。" & vbCrLf & _
                       "他に未記入箇所がないかチェックの上、すべて記入されたら「登録／更新」ボタンを押し、データを登録／更新後、再度「利用者」入力画面の「担当割当へ」ボタンを押してください。", MsgBoxStyle.OkOnly)
            登録.TabControl1.SelectedIndex = 0
            登録.txt事業所名.Select()
            Exit Sub
        End If
        ' Postal code fields are compared with "-", not with an empty string: a text of exactly
        ' "-" is treated as unfilled, while "123-4567" passes. An empty text does not equal "-"
        ' and so is not caught by this test.
        If 登録.txt郵便番号.Text = "-" Then
            e = MsgBox("「郵便番号」が未記入です。" & vbCrLf & _
                       "他に未記入箇所がないかチェックの上、すべて記入されたら「登録／更新」ボタンを押し、データを登録／更新後、再度「利用者」入力画面の「担当割当へ」ボタンを押してください。", MsgBoxStyle.OkOnly)
            登録.TabControl1.SelectedIndex = 0
            登録.txt郵便番号.Select()
            Exit Sub
        End If
        If 登録.txt所在地.Text = "" Then
            e = MsgBox("「所在地」が未記入です。" & vbCrLf & _
                       "他に未記入箇所がないかチェックの上、すべて記入されたら「登録／更新」ボタンを押し、データを登録／更新後、再度「利用者」入力画面の「担当割当へ」ボタンを押してください。", MsgBoxStyle.OkOnly)
            登録.TabControl1.SelectedIndex = 0
            登録.txt所在地.Select()
            Exit Sub
        End If
        ' Mid(text, 2, 2) returns "" when the text is shorter than two characters, so a contact
        ' value of length 0 or 1 is flagged. For example, "(" gives "" and fails, while "03-1234"
        ' gives "3-" and passes.
        If Mid(登録.txt事業所連絡先.Text, 2, 2) = "" Then
            e = MsgBox("「連絡先」が未記入です。" & vbCrLf & _
                       "他に未記入箇所がないかチェックの上、すべて記入されたら「登録／更新」ボタンを押し、データを登録／更新後、再度「利用者」入力画面の「担当割当へ」ボタンを押してください。", MsgBoxStyle.OkOnly)
            登録.TabControl1.SelectedIndex = 0
            登録.txt事業所連絡先.Select()
            Exit Sub
        End If
        If 登録.txt級地区分.Text = "" Then
            e = MsgBox("「級地区分」が未記入です。" & vbCrLf & _
                       "他に未記入箇所がないかチェックの上、すべて記入されたら「登録／更新」ボタンを押し、データを登録／更新後、再度「利用者」入力画面の「担当割当へ」ボタンを押してください。", MsgBoxStyle.OkOnly)
            登録.TabControl1.SelectedIndex = 0
            登録.txt級地区分.Select()
            Exit Sub
        End If
        If 登録.txtEMail.Text = "" Then
            e = MsgBox("「メールアドレス」が未記入です。" & vbCrLf & _
                       "他に未記入箇所がないかチェックの上、すべて記入されたら「登録／更新」ボタンを押し、データを登録／更新後、再度「利用者」入力画面の「担当割当へ」ボタンを押してください。", MsgBoxStyle.OkOnly)
            登録.TabControl1.SelectedIndex = 0
            登録.txtEMail.Select()
            Exit Sub
        End If
        ' The combo box is tested through Text rather than a selected index, so any non-empty
        ' shown text passes.
        If 登録.cboサービス識別.Text = "" Then
            e = MsgBox("「サービス識別」が未記入です。" & vbCrLf & _
                       "他に未記入箇所がないかチェックの上、すべて記入されたら「登録／更新」ボタンを押し、データを登録／更新後、再度「利用者」入力画面の「担当割当へ」ボタンを押してください。", MsgBoxStyle.OkOnly)
            登録.TabControl1.SelectedIndex = 0
            登録.cboサービス識別.Select()
            Exit Sub
        End If
        ' The remaining page 0 checks cover the care support office fields, still on the same tab
        ' page.
        If 登録.txt介護支援事業所番号.Text = "" Then
            e = MsgBox("「介護支援事業所番号」が未記入です。" & vbCrLf & _
                       "他に未記入箇所がないかチェックの上、すべて記入されたら「登録／更新」ボタンを押し、データを登録／更新後、再度「利用者」入力画面の「担当割当へ」ボタンを押してください。", MsgBoxStyle.OkOnly)
            登録.TabControl1.SelectedIndex = 0
            登録.txt介護支援事業所番号.Select()
            Exit Sub
        End If
        If 登録.txt介護支援事業所名.Text = "" Then
            e = MsgBox("「介護支援事業所名」が未記入です。" & vbCrLf & _
                       "他に未記入箇所がないかチェックの上、すべて記入されたら「登録／更新」ボタンを押し、データを登録／更新後、再度「利用者」入力画面の「担当割当へ」ボタンを押してください。", MsgBoxStyle.OkOnly)
            登録.TabControl1.SelectedIndex = 0
            登録.txt介護支援事業所名.Select()
            Exit Sub
        End If
        ' Same rule as the office postal code: only a text of exactly "-" is flagged.
        If 登録.txt介護支援事業者郵便番号.Text = "-" Then
            e = MsgBox("「介護支援事業者郵便番号」が未記入です。" & vbCrLf & _
                       "他に未記入箇所がないかチェックの上、すべて記入されたら「登録／更新」ボタンを押し、データを登録／更新後、再度「利用者」入力画面の「担当割当へ」ボタンを押してください。", MsgBoxStyle.OkOnly)
            登録.TabControl1.SelectedIndex = 0
            登録.txt介護支援事業者郵便番号.Select()
            Exit Sub
        End If
        If 登録.txt介護支援事業者住所.Text = "" Then
            e = MsgBox("「介護支援事業者住所」が未記入です。" & vbCrLf & _
                       "他に未記入箇所がないかチェックの上、すべて記入されたら「登録／更新」ボタンを押し、データを登録／更新後、再度「利用者」入力画面の「担当割当へ」ボタンを押してください。", MsgBoxStyle.OkOnly)
            登録.TabControl1.SelectedIndex = 0
            登録.txt介護支援事業者住所.Select()
            Exit Sub
        End If
        ' Same two-character rule as the office contact: text shorter than two characters makes
        ' Mid return "" and is flagged.
        If Mid(登録.txt介護支援事業者連絡先.Text, 2, 2) = "" Then
            e = MsgBox("「介護支援事業者連絡先」が未記入です。" & vbCrLf & _
                       "他に未記入箇所がないかチェックの上、すべて記入されたら「登録／更新」ボタンを押し、データを登録／更新後、再度「利用者」入力画面の「担当割当へ」ボタンを押してください。", MsgBoxStyle.OkOnly)
            登録.TabControl1.SelectedIndex = 0
            登録.txt介護支援事業者連絡先.Select()
            Exit Sub
        End If
        ' This is a separate control from txtEMail above; the message names it as the care support
        ' office's mail address.
        If 登録.txtメールアドレス.Text = "" Then
            e = MsgBox("「介護支援事業者メールアドレス」が未記入です。" & vbCrLf & _
                       "他に未記入箇所がないかチェックの上、すべて記入されたら「登録／更新」ボタンを押し、データを登録／更新後、再度「利用者」入力画面の「担当割当へ」ボタンを押してください。", MsgBoxStyle.OkOnly)
            登録.TabControl1.SelectedIndex = 0
            登録.txtメールアドレス.Select()
            Exit Sub
        End If
        If 登録.txt介護支援事業所担当.Text = "" Then
            e = MsgBox("「介護支援事業所担当」が未記入です。" & vbCrLf & _
                       "他に未記入箇所がないかチェックの上、すべて記入されたら「登録／更新」ボタンを押し、データを登録／更新後、再度「利用者」入力画面の「担当割当へ」ボタンを押してください。", MsgBoxStyle.OkOnly)
            登録.TabControl1.SelectedIndex = 0
            登録.txt介護支援事業所担当.Select()
            Exit Sub
        End If
        'ここまでが事業所入力画面
        If 登録.txt実施者整理番号.Text = "" Then
            ' Staff checks select tab page 1 before selecting the control, so the control given
            ' focus is on the page now shown.
            e = MsgBox("「介護スタッフ整理番号」が未記入です。" & vbCrLf & _
                       "他に未記入箇所がないかチェックの上、すべて記入されたら「登録／更新」ボタンを押し、データを登録／更新後、再度「利用者」入力画面の「担当割当へ」ボタンを押してください。", MsgBoxStyle.OkOnly)
            登録.TabControl1.SelectedIndex = 1
            登録.txt実施者整理番号.Select()
            Exit Sub
        End If
        If 登録.txt実施者氏名.Text = "" Then
            e = MsgBox("「介護スタッフ氏名」が未記入です。" & vbCrLf & _
                       "他に未記入箇所がないかチェックの上、すべて記入されたら「登録／更新」ボタンを押し、データを登録／更新後、再度「利用者」入力画面の「担当割当へ」ボタンを押してください。", MsgBoxStyle.OkOnly)
            登録.TabControl1.SelectedIndex = 1
            登録.txt実施者氏名.Select()
            Exit Sub
        End If
        If 登録.cbo資格.Text = "" Then
            e = MsgBox("「介護スタッフ資格」が未記入です。" & vbCrLf & _
                       "他に未記入箇所がないかチェックの上、すべて記入されたら「登録／更新」ボタンを押し、データを登録／更新後、再度「利用者」入力画面の「担当割当へ」ボタンを押してください。", MsgBoxStyle.OkOnly)
            登録.TabControl1.SelectedIndex = 1
            登録.cbo資格.Select()
            Exit Sub
        End If
        If 登録.cbo勤務形態.Text = "" Then
            e = MsgBox("「介護スタッフ勤務形態」が未記入です。" & vbCrLf & _
                       "他に未記入箇所がないかチェックの上、すべて記入されたら「登録／更新」ボタンを押し、データを登録／更新後、再度「利用者」入力画面の「担当割当へ」ボタンを押してください。", MsgBoxStyle.OkOnly)
            登録.TabControl1.SelectedIndex = 1
            登録.cbo勤務形態.Select()
            Exit Sub
        End If
        ' Date fields are flagged only when their first character is a space. For example, "    /
        ' /" is flagged and "1980/01/01" passes, while an empty text gives Left = "" and also
        ' passes.
        If Left(登録.txt生年月日スタッフ.Text, 1) = " " Then
            e = MsgBox("「介護スタッフ生年月日」が未記入です。" & vbCrLf & _
                       "他に未記入箇所がないかチェックの上、すべて記入されたら「登録／更新」ボタンを押し、データを登録／更新後、再度「利用者」入力画面の「担当割当へ」ボタンを押してください。", MsgBoxStyle.OkOnly)
            登録.TabControl1.SelectedIndex = 1
            登録.txt生年月日スタッフ.Select()
            Exit Sub
        End If
        If 登録.txt実施者郵便番号.Text = "-" Then
            e = MsgBox("「介護スタッフ郵便番号」が未記入です。" & vbCrLf & _
                       "他に未記入箇所がないかチェックの上、すべて記入されたら「登録／更新」ボタンを押し、データを登録／更新後、再度「利用者」入力画面の「担当割当へ」ボタンを押してください。", MsgBoxStyle.OkOnly)
            登録.TabControl1.SelectedIndex = 1
            登録.txt実施者郵便番号.Select()
            Exit Sub
        End If
        If 登録.txt実施者住所.Text = "" Then
            e = MsgBox("「介護スタッフ住所」が未記入です。" & vbCrLf & _
                       "他に未記入箇所がないかチェックの上、すべて記入されたら「登録／更新」ボタンを押し、データを登録／更新後、再度「利用者」入力画面の「担当割当へ」ボタンを押してください。", MsgBoxStyle.OkOnly)
            登録.TabControl1.SelectedIndex = 1
            登録.txt実施者住所.Select()
            Exit Sub
        End If
        If 登録.txt実施者連絡先.Text = "" Then
            e = MsgBox("「介護スタッフ連絡先」が未記入です。" & vbCrLf & _
                       "他に未記入箇所がないかチェックの上、すべて記入されたら「登録／更新」ボタンを押し、データを登録／更新後、再度「利用者」入力画面の「担当割当へ」ボタンを押してください。", MsgBoxStyle.OkOnly)
            登録.TabControl1.SelectedIndex = 1
            登録.txt実施者連絡先.Select()
            Exit Sub
        End If
        ' Same leading-space rule as the staff birth date: a phone text whose first character is a
        ' space is flagged, and an empty text is not.
        If Left(登録.txt携帯電話番号.Text, 1) = " " Then
            e = MsgBox("「介護スタッフ携帯電話番号」が未記入です。" & vbCrLf & _
                       "他に未記入箇所がないかチェックの上、すべて記入されたら「登録／更新」ボタンを押し、データを登録／更新後、再度「利用者」入力画面の「担当割当へ」ボタンを押してください。", MsgBoxStyle.OkOnly)
            登録.TabControl1.SelectedIndex = 1
            登録.txt携帯電話番号.Select()
            Exit Sub
        End If
        ' cbo実施年月 is the staff page's month; the user page has its own txt実施年月1, which is checked
        ' last.
        If 登録.cbo実施年月.Text = "" Then
            e = MsgBox("「介護スタッフ実施年月」が未記入です。" & vbCrLf & _
                       "他に未記入箇所がないかチェックの上、すべて記入されたら「登録／更新」ボタンを押し、データを登録／更新後、再度「利用者」入力画面の「担当割当へ」ボタンを押してください。", MsgBoxStyle.OkOnly)
            登録.TabControl1.SelectedIndex = 1
            登録.cbo実施年月.Select()
            Exit Sub
        End If
        ' The seven weekday boxes are joined with And, so the block runs only when all seven are
        ' unchecked; one checked day is enough to pass. And evaluates every operand, which does no
        ' harm here since each is a plain property read.
        If 登録.chk出勤日月.Checked = False And _
           登録.chk出勤日火.Checked = False And _
           登録.chk出勤日水.Checked = False And _
           登録.chk出勤日木.Checked = False And _
           登録.chk出勤日金.Checked = False And _
           登録.chk出勤日土.Checked = False And _
           登録.chk出勤日日.Checked = False Then
            ' Whatever day is missing, focus goes to the Monday box as the first of the group.
            e = MsgBox("「介護スタッフ出勤日」が未記入です。" & vbCrLf & _
                       "他に未記入箇所がないかチェックの上、すべて記入されたら「登録／更新」ボタンを押し、データを登録／更新後、再度「利用者」入力画面の「担当割当へ」ボタンを押してください。", MsgBoxStyle.OkOnly)
            登録.TabControl1.SelectedIndex = 1
            登録.chk出勤日月.Select()
            Exit Sub
        End If
        ' Time fields are flagged only when their text is exactly ":". For example, ":" fails and
        ' "09:00" passes, while an empty text or a partial "9:" is not caught.
        If 登録.txt勤務時間帯開始.Text = ":" Then
            e = MsgBox("「介護スタッフ勤務時間帯開始」が未記入です。" & vbCrLf & _
                       "他に未記入箇所がないかチェックの上、すべて記入されたら「登録／更新」ボタンを押し、データを登録／更新後、再度「利用者」入力画面の「担当割当へ」ボタンを押してください。", MsgBoxStyle.OkOnly)
            登録.TabControl1.SelectedIndex = 1
            登録.txt勤務時間帯開始.Select()
            Exit Sub
        End If
        ' The end time gets the same ":" test; start and end are not compared with each other
        ' here.
        If 登録.txt勤務時間帯終了.Text = ":" Then
            e = MsgBox("「介護スタッフ勤務時間帯終了」が未記入です。" & vbCrLf & _
                       "他に未記入箇所がないかチェックの上、すべて記入されたら「登録／更新」ボタンを押し、データを登録／更新後、再度「利用者」入力画面の「担当割当へ」ボタンを押してください。", MsgBoxStyle.OkOnly)
            登録.TabControl1.SelectedIndex = 1
            登録.txt勤務時間帯終了.Select()
            Exit Sub
        End If
        'ここまでが事業所の実施者情報
        'ここからが利用者情報
        If 登録.txt整理番号.Text = "" Then
            ' User checks select tab page 2, the third page of TabControl1.
            e = MsgBox("「利用者整理番号」が未記入です。" & vbCrLf & _
                       "他に未記入箇所がないかチェックの上、すべて記入されたら「登録／更新」ボタンを押し、データを登録／更新後、再度「利用者」入力画面の「担当割当へ」ボタンを押してください。", MsgBoxStyle.OkOnly)
            登録.TabControl1.SelectedIndex = 2
            登録.txt整理番号.Select()
            Exit Sub
        End If
        If 登録.txt保険者番号.Text = "" Then
            e = MsgBox("「保険者番号」が未記入です。" & vbCrLf & _
                       "他に未記入箇所がないかチェックの上、すべて記入されたら「登録／更新」ボタンを押し、データを登録／更新後、再度「利用者」入力画面の「担当割当へ」ボタンを押してください。", MsgBoxStyle.OkOnly)
            登録.TabControl1.SelectedIndex = 2
            登録.txt保険者番号.Select()
            Exit Sub
        End If
        If 登録.txt保険者名.Text = "" Then
            e = MsgBox("「保険者名」が未記入です。" & vbCrLf & _
                       "他に未記入箇所がないかチェックの上、すべて記入されたら「登録／更新」ボタンを押し、データを登録／更新後、再度「利用者」入力画面の「担当割当へ」ボタンを押してください。", MsgBoxStyle.OkOnly)
            登録.TabControl1.SelectedIndex = 2
            登録.txt保険者名.Select()
            Exit Sub
        End If
        If 登録.txt被保険者番号.Text = "" Then
            e = MsgBox("「利用者被保険者番号」が未記入です。" & vbCrLf & _
                       "他に未記入箇所がないかチェックの上、すべて記入されたら「登録／更新」ボタンを押し、データを登録／更新後、再度「利用者」入力画面の「担当割当へ」ボタンを押してください。", MsgBoxStyle.OkOnly)
            登録.TabControl1.SelectedIndex = 2
            登録.txt被保険者番号.Select()
            Exit Sub
        End If
        If 登録.cbo要介護区分.Text = "" Then
            e = MsgBox("「利用者要介護区分」が未記入です。" & vbCrLf & _
                       "他に未記入箇所がないかチェックの上、すべて記入されたら「登録／更新」ボタンを押し、データを登録／更新後、再度「利用者」入力画面の「担当割当へ」ボタンを押してください。", MsgBoxStyle.OkOnly)
            登録.TabControl1.SelectedIndex = 2
            登録.cbo要介護区分.Select()
            Exit Sub
        End If
        If 登録.cbo介護の種類.Text = "" Then
            e = MsgBox("「利用者介護の種類」が未記入です。" & vbCrLf & _
                       "他に未記入箇所がないかチェックの上、すべて記入されたら「登録／更新」ボタンを押し、データを登録／更新後、再度「利用者」入力画面の「担当割当へ」ボタンを押してください。", MsgBoxStyle.OkOnly)
            登録.TabControl1.SelectedIndex = 2
            登録.cbo介護の種類.Select()
            Exit Sub
        End If
        If 登録.txt受給者氏名.Text = "" Then
            e = MsgBox("「利用者氏名」が未記入です。" & vbCrLf & _
                       "他に未記入箇所がないかチェックの上、すべて記入されたら「登録／更新」ボタンを押し、データを登録／更新後、再度「利用者」入力画面の「担当割当へ」ボタンを押してください。", MsgBoxStyle.OkOnly)
            登録.TabControl1.SelectedIndex = 2
            登録.txt受給者氏名.Select()
            Exit Sub
        End If
        ' Same leading-space date rule as the staff birth date.
        If Left(登録.txt受給者生年月日.Text, 1) = " " Then
            e = MsgBox("「利用者生年月日」が未記入です。" & vbCrLf & _
                       "他に未記入箇所がないかチェックの上、すべて記入されたら「登録／更新」ボタンを押し、データを登録／更新後、再度「利用者」入力画面の「担当割当へ」ボタンを押してください。", MsgBoxStyle.OkOnly)
            登録.TabControl1.SelectedIndex = 2
            登録.txt受給者生年月日.Select()
            Exit Sub
        End If
        ' Gender counts as filled when either radio button is checked; with neither checked, focus
        ' goes to rdo男.
        If 登録.rdo男.Checked = False And _
           登録.rdo女.Checked = False Then
            e = MsgBox("「利用者性別」が未記入です。" & vbCrLf & _
                       "他に未記入箇所がないかチェックの上、すべて記入されたら「登録／更新」ボタンを押し、データを登録／更新後、再度「利用者」入力画面の「担当割当へ」ボタンを押してください。", MsgBoxStyle.OkOnly)
            登録.TabControl1.SelectedIndex = 2
            登録.rdo男.Select()
            Exit Sub
        End If
        ' Only the start field of the certification period is tested, and it uses the plain
        ' empty-text rule, not the leading-space date rule.
        If 登録.txt認定有効期間開始.Text = "" Then
            e = MsgBox("「利用者認定有効期間」が未記入です。" & vbCrLf & _
                       "他に未記入箇所がないかチェックの上、すべて記入されたら「登録／更新」ボタンを押し、データを登録／更新後、再度「利用者」入力画面の「担当割当へ」ボタンを押してください。", MsgBoxStyle.OkOnly)
            登録.TabControl1.SelectedIndex = 2
            登録.txt認定有効期間開始.Select()
            Exit Sub
        End If
        ' Same "-" postal code rule as the other address blocks.
        If 登録.txt受給者郵便番号.Text = "-" Then
            e = MsgBox("「利用者認定有効期間郵便番号」が未記入です。" & vbCrLf & _
                       "他に未記入箇所がないかチェックの上、すべて記入されたら「登録／更新」ボタンを押し、データを登録／更新後、再度「利用者」入力画面の「担当割当へ」ボタンを押してください。", MsgBoxStyle.OkOnly)
            登録.TabControl1.SelectedIndex = 2
            登録.txt受給者郵便番号.Select()
            Exit Sub
        End If
        If 登録.txt住所.Text = "" Then
            e = MsgBox("「利用者住所」が未記入です。" & vbCrLf & _
                       "他に未記入箇所がないかチェックの上、すべて記入されたら「登録／更新」ボタンを押し、データを登録／更新後、再度「利用者」入力画面の「担当割当へ」ボタンを押してください。", MsgBoxStyle.OkOnly)
            登録.TabControl1.SelectedIndex = 2
            登録.txt住所.Select()
            Exit Sub
        End If
        ' Same Mid two-character rule as the other contact fields.
        If Mid(登録.txt連絡先.Text, 2, 2) = "" Then
            e = MsgBox("「利用者連絡先」が未記入です。" & vbCrLf & _
                       "他に未記入箇所がないかチェックの上、すべて記入されたら「登録／更新」ボタンを押し、データを登録／更新後、再度「利用者」入力画面の「担当割当へ」ボタンを押してください。", MsgBoxStyle.OkOnly)
            登録.TabControl1.SelectedIndex = 2
            登録.txt連絡先.Select()
            Exit Sub
        End If
        If 登録.サービス種別.Text = "" Then
            e = MsgBox("「利用者サービス種別」が未記入です。" & vbCrLf & _
                       "他に未記入箇所がないかチェックの上、すべて記入されたら「登録／更新」ボタンを押し、データを登録／更新後、再度「利用者」入力画面の「担当割当へ」ボタンを押してください。", MsgBoxStyle.OkOnly)
            登録.TabControl1.SelectedIndex = 2
            登録.サービス種別.Select()
            Exit Sub
        End If
        If 登録.txtサービス内容.Text = "" Then
            e = MsgBox("「利用者サービス内容」が未記入です。" & vbCrLf & _
                       "他に未記入箇所がないかチェックの上、すべて記入されたら「登録／更新」ボタンを押し、データを登録／更新後、再度「利用者」入力画面の「担当割当へ」ボタンを押してください。", MsgBoxStyle.OkOnly)
            登録.TabControl1.SelectedIndex = 2
            登録.txtサービス内容.Select()
            Exit Sub
        End If
        ' Same all-seven-unchecked rule as the staff work days, applied here to the user's days of
        ' use.
        If 登録.chk利用日月.Checked = False And _
           登録.chk利用日火.Checked = False And _
           登録.chk利用日水.Checked = False And _
           登録.chk利用日木.Checked = False And _
           登録.chk利用日金.Checked = False And _
           登録.chk利用日土.Checked = False And _
           登録.chk利用日日.Checked = False Then
            e = MsgBox("「利用者サービス内容利用日」が未記入です。" & vbCrLf & _
                       "他に未記入箇所がないかチェックの上、すべて記入されたら「登録／更新」ボタンを押し、データを登録／更新後、再度「利用者」入力画面の「担当割当へ」ボタンを押してください。", MsgBoxStyle.OkOnly)
            登録.TabControl1.SelectedIndex = 2
            登録.chk利用日月.Select()
            Exit Sub
        End If
        ' Same ":" rule as the staff working hours.
        If 登録.txt時間帯開始.Text = ":" Then
            e = MsgBox("「利用者時間帯開始」が未記入です。" & vbCrLf & _
                       "他に未記入箇所がないかチェックの上、すべて記入されたら「登録／更新」ボタンを押し、データを登録／更新後、再度「利用者」入力画面の「担当割当へ」ボタンを押してください。", MsgBoxStyle.OkOnly)
            登録.TabControl1.SelectedIndex = 2
            登録.txt時間帯開始.Select()
            Exit Sub
        End If
        If 登録.txt時間帯終了.Text = ":" Then
            e = MsgBox("「利用者時間帯終了」が未記入です。" & vbCrLf & _
                       "他に未記入箇所がないかチェックの上、すべて記入されたら「登録／更新」ボタンを押し、データを登録／更新後、再度「利用者」入力画面の「担当割当へ」ボタンを押してください。", MsgBoxStyle.OkOnly)
            登録.TabControl1.SelectedIndex = 2
            登録.txt時間帯終了.Select()
            Exit Sub
        End If
        ' The request source combo uses the same Text test as the other combo boxes.
        If 登録.cbo依頼元.Text = "" Then
            e = MsgBox("「利用者依頼元」が未記入です。" & vbCrLf & _
                       "他に未記入箇所がないかチェックの上、すべて記入されたら「登録／更新」ボタンを押し、データを登録／更新後、再度「利用者」入力画面の「担当割当へ」ボタンを押してください。", MsgBoxStyle.OkOnly)
            登録.TabControl1.SelectedIndex = 2
            登録.cbo依頼元.Select()
            Exit Sub
        End If
        ' Last check. If it passes, execution falls through to show 担当割当 and hide 登録, the only
        ' point in this routine where 担当割当 is shown.
        If 登録.txt実施年月1.Text = "" Then
            e = MsgBox("「利用者実施年月」が未記入です。" & vbCrLf & _
                       "他に未記入箇所がないかチェックの上、すべて記入されたら「登録／更新」ボタンを押し、データを登録／更新後、再度「利用者」入力画面の「担当割当へ」ボタンを押してください。", MsgBoxStyle.OkOnly)
            登録.TabControl1.SelectedIndex = 2
            登録.txt実施年月1.Select()
            Exit Sub
        End If
        担当割当.Show()
        登録.Hide()
    End Sub

End Module
