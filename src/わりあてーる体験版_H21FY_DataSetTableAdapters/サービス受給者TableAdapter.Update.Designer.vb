Option Strict Off
Option Explicit On

Namespace わりあてーる体験版_H21FY_DataSetTableAdapters
    
    Partial Public Class サービス受給者TableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update(ByVal 整理番号 As Global.System.Nullable(Of Integer), ByVal 保険者番号 As Global.System.Nullable(Of Integer), ByVal 保険者名 As String, ByVal 被保険者番号 As Global.System.Nullable(Of Integer), ByVal 被保険者類別第1号 As Boolean, ByVal 被保険者類別第2号 As Boolean, ByVal 被保険者類別第3号 As Boolean, ByVal よみ As String, ByVal 氏名 As String, ByVal 種類 As Global.System.Nullable(Of Integer), ByVal サービス内容 As String, ByVal 開始 As String, ByVal 終了 As String, ByVal 要介護区分 As String, ByVal 郵便番号 As String, ByVal 住所 As String, ByVal 連絡先 As String, ByVal 利用日月 As Boolean, ByVal 利用日火 As Boolean, ByVal 利用日水 As Boolean, ByVal 利用日木 As Boolean, ByVal 利用日金 As Boolean, ByVal 利用日土 As Boolean, ByVal 利用日日 As Boolean, ByVal 依頼元 As String, ByVal サービス事業者 As String, ByVal 実施年月 As String, ByVal 介護の種類 As String, ByVal 公費負担者番号 As Global.System.Nullable(Of Integer), ByVal 公費受給者番号 As Global.System.Nullable(Of Integer), ByVal 生年月日 As String, ByVal 年齢 As Global.System.Nullable(Of Integer), ByVal 性別男 As Boolean, ByVal 性別女 As Boolean, ByVal 介護区分 As String, ByVal 変更後介護区分 As String, ByVal 介護区分変更日 As String, ByVal 認定有効期間開始 As String, ByVal 認定有効期間終了 As String, ByVal 居宅サービス業者番号 As String, ByVal 居宅サービス業者事業所名 As String, ByVal 居宅サービス業者事業所所在地 As String, ByVal 居宅サービス業者事業所連絡先 As String, ByVal 担当者名 As String, ByVal 居宅サービス計画作成依頼届出月日 As String, ByVal 介護支援事業所 As String, ByVal 介護支援事業所番号 As String, ByVal 介護支援事業所郵便番号 As String, ByVal 介護支援事業所所在地 As String, ByVal 介護支援事業所連絡先 As String, ByVal 居宅介護支援事業者作成 As Boolean, ByVal 自己作成 As Boolean, ByVal 受給開始日 As String, ByVal 受給中止日 As String, ByVal 非該当 As Boolean, ByVal 介護保険施設 As Boolean, ByVal 医療機関入院 As Boolean, ByVal 死亡 As Boolean, ByVal その他 As Boolean, ByVal 保険給付率 As Global.System.Nullable(Of Single), ByVal 公費給付有 As Boolean, ByVal 公費給付無 As Boolean, ByVal 低所得者対策有 As Boolean, ByVal 低所得者対策無 As Boolean, ByVal 前月までの短期入所利用日数 As String, ByVal 日付 As Global.System.Nullable(Of Date), ByVal 公費日数の割合 As Global.System.Nullable(Of Double), ByVal 級地区分 As String, ByVal サービス識別 As String, ByVal 表示 As Boolean, ByVal 認定 As String, ByVal 変更後認定 As String, ByVal Original_整理番号 As Global.System.Nullable(Of Integer), ByVal Original_保険者番号 As Global.System.Nullable(Of Integer), ByVal Original_保険者名 As String, ByVal Original_被保険者番号 As Global.System.Nullable(Of Integer), ByVal Original_被保険者類別第1号 As Boolean, ByVal Original_被保険者類別第2号 As Boolean, ByVal Original_被保険者類別第3号 As Boolean, ByVal Original_よみ As String, ByVal Original_氏名 As String, ByVal Original_種類 As Global.System.Nullable(Of Integer), ByVal Original_サービス内容 As String, ByVal Original_開始 As String, ByVal Original_終了 As String, ByVal Original_要介護区分 As String, ByVal Original_郵便番号 As String, ByVal Original_住所 As String, ByVal Original_連絡先 As String, ByVal Original_利用日月 As Boolean, ByVal Original_利用日火 As Boolean, ByVal Original_利用日水 As Boolean, ByVal Original_利用日木 As Boolean, ByVal Original_利用日金 As Boolean, ByVal Original_利用日土 As Boolean, ByVal Original_利用日日 As Boolean, ByVal Original_依頼元 As String, ByVal Original_サービス事業者 As String, ByVal Original_実施年月 As String, ByVal Original_介護の種類 As String, ByVal Original_公費負担者番号 As Global.System.Nullable(Of Integer), ByVal Original_公費受給者番号 As Global.System.Nullable(Of Integer), ByVal Original_生年月日 As String, ByVal Original_年齢 As Global.System.Nullable(Of Integer), ByVal Original_性別男 As Boolean, ByVal Original_性別女 As Boolean, ByVal Original_介護区分 As String, ByVal Original_変更後介護区分 As String, ByVal Original_介護区分変更日 As String, ByVal Original_認定有効期間開始 As String, ByVal Original_認定有効期間終了 As String, ByVal Original_居宅サービス業者番号 As String, ByVal Original_居宅サービス業者事業所名 As String, ByVal Original_居宅サービス業者事業所所在地 As String, ByVal Original_居宅サービス業者事業所連絡先 As String, ByVal Original_担当者名 As String, ByVal Original_居宅サービス計画作成依頼届出月日 As String, ByVal Original_介護支援事業所 As String, ByVal Original_介護支援事業所番号 As String, ByVal Original_介護支援事業所郵便番号 As String, ByVal Original_介護支援事業所所在地 As String, ByVal Original_介護支援事業所連絡先 As String, ByVal Original_居宅介護支援事業者作成 As Boolean, ByVal Original_自己作成 As Boolean, ByVal Original_受給開始日 As String, ByVal Original_受給中止日 As String, ByVal Original_非該当 As Boolean, ByVal Original_介護保険施設 As Boolean, ByVal Original_医療機関入院 As Boolean, ByVal Original_死亡 As Boolean, ByVal Original_その他 As Boolean, ByVal Original_保険給付率 As Global.System.Nullable(Of Single), ByVal Original_公費給付有 As Boolean, ByVal Original_公費給付無 As Boolean, ByVal Original_低所得者対策有 As Boolean, ByVal Original_低所得者対策無 As Boolean, ByVal Original_前月までの短期入所利用日数 As String, ByVal Original_日付 As Global.System.Nullable(Of Date), ByVal Original_公費日数の割合 As Global.System.Nullable(Of Double), ByVal Original_級地区分 As String, ByVal Original_サービス識別 As String, ByVal Original_表示 As Boolean, ByVal Original_認定 As String, ByVal Original_変更後認定 As String) As Integer
            If (整理番号.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(0).Value = CType(整理番号.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (保険者番号.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(1).Value = CType(保険者番号.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (保険者名 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(2).Value = CType(保険者名,String)
            End If
            If (被保険者番号.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(3).Value = CType(被保険者番号.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(4).Value = CType(被保険者類別第1号,Boolean)
            Me.Adapter.UpdateCommand.Parameters(5).Value = CType(被保険者類別第2号,Boolean)
            Me.Adapter.UpdateCommand.Parameters(6).Value = CType(被保険者類別第3号,Boolean)
            If (よみ Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(7).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(7).Value = CType(よみ,String)
            End If
            If (氏名 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(8).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(8).Value = CType(氏名,String)
            End If
            If (種類.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(9).Value = CType(種類.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(9).Value = Global.System.DBNull.Value
            End If
            If (サービス内容 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(10).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(10).Value = CType(サービス内容,String)
            End If
            If (開始 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(11).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(11).Value = CType(開始,String)
            End If
            If (終了 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(12).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(12).Value = CType(終了,String)
            End If
            If (要介護区分 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(13).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(13).Value = CType(要介護区分,String)
            End If
            If (郵便番号 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(14).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(14).Value = CType(郵便番号,String)
            End If
            If (住所 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(15).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(15).Value = CType(住所,String)
            End If
            If (連絡先 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(16).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(16).Value = CType(連絡先,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(17).Value = CType(利用日月,Boolean)
            Me.Adapter.UpdateCommand.Parameters(18).Value = CType(利用日火,Boolean)
            Me.Adapter.UpdateCommand.Parameters(19).Value = CType(利用日水,Boolean)
            Me.Adapter.UpdateCommand.Parameters(20).Value = CType(利用日木,Boolean)
            Me.Adapter.UpdateCommand.Parameters(21).Value = CType(利用日金,Boolean)
            Me.Adapter.UpdateCommand.Parameters(22).Value = CType(利用日土,Boolean)
            Me.Adapter.UpdateCommand.Parameters(23).Value = CType(利用日日,Boolean)
            If (依頼元 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(24).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(24).Value = CType(依頼元,String)
            End If
            If (サービス事業者 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(25).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(25).Value = CType(サービス事業者,String)
            End If
            If (実施年月 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(26).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(26).Value = CType(実施年月,String)
            End If
            If (介護の種類 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(27).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(27).Value = CType(介護の種類,String)
            End If
            If (公費負担者番号.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(28).Value = CType(公費負担者番号.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(28).Value = Global.System.DBNull.Value
            End If
            If (公費受給者番号.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(29).Value = CType(公費受給者番号.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(29).Value = Global.System.DBNull.Value
            End If
            If (生年月日 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(30).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(30).Value = CType(生年月日,String)
            End If
            If (年齢.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(31).Value = CType(年齢.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(31).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(32).Value = CType(性別男,Boolean)
            Me.Adapter.UpdateCommand.Parameters(33).Value = CType(性別女,Boolean)
            If (介護区分 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(34).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(34).Value = CType(介護区分,String)
            End If
            If (変更後介護区分 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(35).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(35).Value = CType(変更後介護区分,String)
            End If
            If (介護区分変更日 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(36).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(36).Value = CType(介護区分変更日,String)
            End If
            If (認定有効期間開始 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(37).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(37).Value = CType(認定有効期間開始,String)
            End If
            If (認定有効期間終了 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(38).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(38).Value = CType(認定有効期間終了,String)
            End If
            If (居宅サービス業者番号 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(39).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(39).Value = CType(居宅サービス業者番号,String)
            End If
            If (居宅サービス業者事業所名 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(40).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(40).Value = CType(居宅サービス業者事業所名,String)
            End If
            If (居宅サービス業者事業所所在地 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(41).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(41).Value = CType(居宅サービス業者事業所所在地,String)
            End If
            If (居宅サービス業者事業所連絡先 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(42).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(42).Value = CType(居宅サービス業者事業所連絡先,String)
            End If
            If (担当者名 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(43).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(43).Value = CType(担当者名,String)
            End If
            If (居宅サービス計画作成依頼届出月日 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(44).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(44).Value = CType(居宅サービス計画作成依頼届出月日,String)
            End If
            If (介護支援事業所 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(45).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(45).Value = CType(介護支援事業所,String)
            End If
            If (介護支援事業所番号 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(46).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(46).Value = CType(介護支援事業所番号,String)
            End If
            If (介護支援事業所郵便番号 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(47).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(47).Value = CType(介護支援事業所郵便番号,String)
            End If
            If (介護支援事業所所在地 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(48).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(48).Value = CType(介護支援事業所所在地,String)
            End If
            If (介護支援事業所連絡先 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(49).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(49).Value = CType(介護支援事業所連絡先,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(50).Value = CType(居宅介護支援事業者作成,Boolean)
            Me.Adapter.UpdateCommand.Parameters(51).Value = CType(自己作成,Boolean)
            If (受給開始日 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(52).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(52).Value = CType(受給開始日,String)
            End If
            If (受給中止日 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(53).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(53).Value = CType(受給中止日,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(54).Value = CType(非該当,Boolean)
            Me.Adapter.UpdateCommand.Parameters(55).Value = CType(介護保険施設,Boolean)
            Me.Adapter.UpdateCommand.Parameters(56).Value = CType(医療機関入院,Boolean)
            Me.Adapter.UpdateCommand.Parameters(57).Value = CType(死亡,Boolean)
            Me.Adapter.UpdateCommand.Parameters(58).Value = CType(その他,Boolean)
            If (保険給付率.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(59).Value = CType(保険給付率.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(59).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(60).Value = CType(公費給付有,Boolean)
            Me.Adapter.UpdateCommand.Parameters(61).Value = CType(公費給付無,Boolean)
            Me.Adapter.UpdateCommand.Parameters(62).Value = CType(低所得者対策有,Boolean)
            Me.Adapter.UpdateCommand.Parameters(63).Value = CType(低所得者対策無,Boolean)
            If (前月までの短期入所利用日数 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(64).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(64).Value = CType(前月までの短期入所利用日数,String)
            End If
            If (日付.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(65).Value = CType(日付.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(65).Value = Global.System.DBNull.Value
            End If
            If (公費日数の割合.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(66).Value = CType(公費日数の割合.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(66).Value = Global.System.DBNull.Value
            End If
            If (級地区分 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(67).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(67).Value = CType(級地区分,String)
            End If
            If (サービス識別 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(68).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(68).Value = CType(サービス識別,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(69).Value = CType(表示,Boolean)
            If (認定 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(70).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(70).Value = CType(認定,String)
            End If
            If (変更後認定 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(71).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(71).Value = CType(変更後認定,String)
            End If
            If (Original_整理番号.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(72).Value = CType(Original_整理番号.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(72).Value = Global.System.DBNull.Value
            End If
            If (Original_保険者番号.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(73).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(74).Value = CType(Original_保険者番号.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(73).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(74).Value = Global.System.DBNull.Value
            End If
            If (Original_保険者名 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(75).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(76).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(75).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(76).Value = CType(Original_保険者名,String)
            End If
            If (Original_被保険者番号.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(77).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(78).Value = CType(Original_被保険者番号.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(77).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(78).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(79).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(80).Value = CType(Original_被保険者類別第1号,Boolean)
            Me.Adapter.UpdateCommand.Parameters(81).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(82).Value = CType(Original_被保険者類別第2号,Boolean)
            Me.Adapter.UpdateCommand.Parameters(83).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(84).Value = CType(Original_被保険者類別第3号,Boolean)
            If (Original_よみ Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(85).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(86).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(85).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(86).Value = CType(Original_よみ,String)
            End If
            If (Original_氏名 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(87).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(88).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(87).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(88).Value = CType(Original_氏名,String)
            End If
            If (Original_種類.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(89).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(90).Value = CType(Original_種類.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(89).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(90).Value = Global.System.DBNull.Value
            End If
            If (Original_サービス内容 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(91).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(92).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(91).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(92).Value = CType(Original_サービス内容,String)
            End If
            If (Original_開始 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(93).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(94).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(93).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(94).Value = CType(Original_開始,String)
            End If
            If (Original_終了 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(95).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(96).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(95).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(96).Value = CType(Original_終了,String)
            End If
            If (Original_要介護区分 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(97).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(98).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(97).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(98).Value = CType(Original_要介護区分,String)
            End If
            If (Original_郵便番号 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(99).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(100).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(99).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(100).Value = CType(Original_郵便番号,String)
            End If
            If (Original_住所 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(101).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(102).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(101).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(102).Value = CType(Original_住所,String)
            End If
            If (Original_連絡先 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(103).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(104).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(103).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(104).Value = CType(Original_連絡先,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(105).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(106).Value = CType(Original_利用日月,Boolean)
            Me.Adapter.UpdateCommand.Parameters(107).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(108).Value = CType(Original_利用日火,Boolean)
            Me.Adapter.UpdateCommand.Parameters(109).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(110).Value = CType(Original_利用日水,Boolean)
            Me.Adapter.UpdateCommand.Parameters(111).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(112).Value = CType(Original_利用日木,Boolean)
            Me.Adapter.UpdateCommand.Parameters(113).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(114).Value = CType(Original_利用日金,Boolean)
            Me.Adapter.UpdateCommand.Parameters(115).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(116).Value = CType(Original_利用日土,Boolean)
            Me.Adapter.UpdateCommand.Parameters(117).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(118).Value = CType(Original_利用日日,Boolean)
            If (Original_依頼元 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(119).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(120).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(119).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(120).Value = CType(Original_依頼元,String)
            End If
            If (Original_サービス事業者 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(121).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(122).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(121).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(122).Value = CType(Original_サービス事業者,String)
            End If
            If (Original_実施年月 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(123).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(124).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(123).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(124).Value = CType(Original_実施年月,String)
            End If
            If (Original_介護の種類 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(125).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(126).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(125).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(126).Value = CType(Original_介護の種類,String)
            End If
            If (Original_公費負担者番号.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(127).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(128).Value = CType(Original_公費負担者番号.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(127).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(128).Value = Global.System.DBNull.Value
            End If
            If (Original_公費受給者番号.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(129).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(130).Value = CType(Original_公費受給者番号.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(129).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(130).Value = Global.System.DBNull.Value
            End If
            If (Original_生年月日 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(131).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(132).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(131).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(132).Value = CType(Original_生年月日,String)
            End If
            If (Original_年齢.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(133).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(134).Value = CType(Original_年齢.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(133).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(134).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(135).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(136).Value = CType(Original_性別男,Boolean)
            Me.Adapter.UpdateCommand.Parameters(137).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(138).Value = CType(Original_性別女,Boolean)
            If (Original_介護区分 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(139).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(140).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(139).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(140).Value = CType(Original_介護区分,String)
            End If
            If (Original_変更後介護区分 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(141).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(142).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(141).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(142).Value = CType(Original_変更後介護区分,String)
            End If
            If (Original_介護区分変更日 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(143).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(144).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(143).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(144).Value = CType(Original_介護区分変更日,String)
            End If
            If (Original_認定有効期間開始 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(145).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(146).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(145).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(146).Value = CType(Original_認定有効期間開始,String)
            End If
            If (Original_認定有効期間終了 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(147).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(148).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(147).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(148).Value = CType(Original_認定有効期間終了,String)
            End If
            If (Original_居宅サービス業者番号 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(149).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(150).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(149).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(150).Value = CType(Original_居宅サービス業者番号,String)
            End If
            If (Original_居宅サービス業者事業所名 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(151).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(152).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(151).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(152).Value = CType(Original_居宅サービス業者事業所名,String)
            End If
            If (Original_居宅サービス業者事業所所在地 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(153).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(154).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(153).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(154).Value = CType(Original_居宅サービス業者事業所所在地,String)
            End If
            If (Original_居宅サービス業者事業所連絡先 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(155).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(156).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(155).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(156).Value = CType(Original_居宅サービス業者事業所連絡先,String)
            End If
            If (Original_担当者名 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(157).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(158).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(157).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(158).Value = CType(Original_担当者名,String)
            End If
            If (Original_居宅サービス計画作成依頼届出月日 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(159).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(160).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(159).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(160).Value = CType(Original_居宅サービス計画作成依頼届出月日,String)
            End If
            If (Original_介護支援事業所 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(161).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(162).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(161).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(162).Value = CType(Original_介護支援事業所,String)
            End If
            If (Original_介護支援事業所番号 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(163).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(164).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(163).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(164).Value = CType(Original_介護支援事業所番号,String)
            End If
            If (Original_介護支援事業所郵便番号 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(165).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(166).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(165).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(166).Value = CType(Original_介護支援事業所郵便番号,String)
            End If
            If (Original_介護支援事業所所在地 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(167).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(168).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(167).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(168).Value = CType(Original_介護支援事業所所在地,String)
            End If
            If (Original_介護支援事業所連絡先 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(169).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(170).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(169).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(170).Value = CType(Original_介護支援事業所連絡先,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(171).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(172).Value = CType(Original_居宅介護支援事業者作成,Boolean)
            Me.Adapter.UpdateCommand.Parameters(173).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(174).Value = CType(Original_自己作成,Boolean)
            If (Original_受給開始日 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(175).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(176).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(175).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(176).Value = CType(Original_受給開始日,String)
            End If
            If (Original_受給中止日 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(177).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(178).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(177).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(178).Value = CType(Original_受給中止日,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(179).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(180).Value = CType(Original_非該当,Boolean)
            Me.Adapter.UpdateCommand.Parameters(181).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(182).Value = CType(Original_介護保険施設,Boolean)
            Me.Adapter.UpdateCommand.Parameters(183).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(184).Value = CType(Original_医療機関入院,Boolean)
            Me.Adapter.UpdateCommand.Parameters(185).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(186).Value = CType(Original_死亡,Boolean)
            Me.Adapter.UpdateCommand.Parameters(187).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(188).Value = CType(Original_その他,Boolean)
            If (Original_保険給付率.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(189).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(190).Value = CType(Original_保険給付率.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(189).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(190).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(191).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(192).Value = CType(Original_公費給付有,Boolean)
            Me.Adapter.UpdateCommand.Parameters(193).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(194).Value = CType(Original_公費給付無,Boolean)
            Me.Adapter.UpdateCommand.Parameters(195).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(196).Value = CType(Original_低所得者対策有,Boolean)
            Me.Adapter.UpdateCommand.Parameters(197).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(198).Value = CType(Original_低所得者対策無,Boolean)
            If (Original_前月までの短期入所利用日数 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(199).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(200).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(199).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(200).Value = CType(Original_前月までの短期入所利用日数,String)
            End If
            If (Original_日付.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(201).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(202).Value = CType(Original_日付.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(201).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(202).Value = Global.System.DBNull.Value
            End If
            If (Original_公費日数の割合.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(203).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(204).Value = CType(Original_公費日数の割合.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(203).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(204).Value = Global.System.DBNull.Value
            End If
            If (Original_級地区分 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(205).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(206).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(205).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(206).Value = CType(Original_級地区分,String)
            End If
            If (Original_サービス識別 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(207).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(208).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(207).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(208).Value = CType(Original_サービス識別,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(209).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(210).Value = CType(Original_表示,Boolean)
            If (Original_認定 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(211).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(212).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(211).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(212).Value = CType(Original_認定,String)
            End If
            If (Original_変更後認定 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(213).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(214).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(213).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(214).Value = CType(Original_変更後認定,String)
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.UpdateCommand.Connection.State
            If ((Me.Adapter.UpdateCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.UpdateCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.UpdateCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.UpdateCommand.Connection.Close
                End If
            End Try
        End Function
        
    End Class
    
End Namespace
