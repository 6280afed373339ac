Option Strict Off
Option Explicit On

Namespace わりあてーる体験版_H21FY_DataSetTableAdapters
    
    Partial Public Class サービス受給者TableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert(ByVal 整理番号 As Global.System.Nullable(Of Integer), ByVal 保険者番号 As Global.System.Nullable(Of Integer), ByVal 保険者名 As String, ByVal 被保険者番号 As Global.System.Nullable(Of Integer), ByVal 被保険者類別第1号 As Boolean, ByVal 被保険者類別第2号 As Boolean, ByVal 被保険者類別第3号 As Boolean, ByVal よみ As String, ByVal 氏名 As String, ByVal 種類 As Global.System.Nullable(Of Integer), ByVal サービス内容 As String, ByVal 開始 As String, ByVal 終了 As String, ByVal 要介護区分 As String, ByVal 郵便番号 As String, ByVal 住所 As String, ByVal 連絡先 As String, ByVal 利用日月 As Boolean, ByVal 利用日火 As Boolean, ByVal 利用日水 As Boolean, ByVal 利用日木 As Boolean, ByVal 利用日金 As Boolean, ByVal 利用日土 As Boolean, ByVal 利用日日 As Boolean, ByVal 依頼元 As String, ByVal サービス事業者 As String, ByVal 実施年月 As String, ByVal 介護の種類 As String, ByVal 公費負担者番号 As Global.System.Nullable(Of Integer), ByVal 公費受給者番号 As Global.System.Nullable(Of Integer), ByVal 生年月日 As String, ByVal 年齢 As Global.System.Nullable(Of Integer), ByVal 性別男 As Boolean, ByVal 性別女 As Boolean, ByVal 介護区分 As String, ByVal 変更後介護区分 As String, ByVal 介護区分変更日 As String, ByVal 認定有効期間開始 As String, ByVal 認定有効期間終了 As String, ByVal 居宅サービス業者番号 As String, ByVal 居宅サービス業者事業所名 As String, ByVal 居宅サービス業者事業所所在地 As String, ByVal 居宅サービス業者事業所連絡先 As String, ByVal 担当者名 As String, ByVal 居宅サービス計画作成依頼届出月日 As String, ByVal 介護支援事業所 As String, ByVal 介護支援事業所番号 As String, ByVal 介護支援事業所郵便番号 As String, ByVal 介護支援事業所所在地 As String, ByVal 介護支援事業所連絡先 As String, ByVal 居宅介護支援事業者作成 As Boolean, ByVal 自己作成 As Boolean, ByVal 受給開始日 As String, ByVal 受給中止日 As String, ByVal 非該当 As Boolean, ByVal 介護保険施設 As Boolean, ByVal 医療機関入院 As Boolean, ByVal 死亡 As Boolean, ByVal その他 As Boolean, ByVal 保険給付率 As Global.System.Nullable(Of Single), ByVal 公費給付有 As Boolean, ByVal 公費給付無 As Boolean, ByVal 低所得者対策有 As Boolean, ByVal 低所得者対策無 As Boolean, ByVal 前月までの短期入所利用日数 As String, ByVal 日付 As Global.System.Nullable(Of Date), ByVal 公費日数の割合 As Global.System.Nullable(Of Double), ByVal 級地区分 As String, ByVal サービス識別 As String, ByVal 表示 As Boolean, ByVal 認定 As String, ByVal 変更後認定 As String) As Integer
            If (整理番号.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(0).Value = CType(整理番号.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (保険者番号.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(保険者番号.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (保険者名 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(保険者名,String)
            End If
            If (被保険者番号.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(被保険者番号.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.InsertCommand.Parameters(4).Value = CType(被保険者類別第1号,Boolean)
            Me.Adapter.InsertCommand.Parameters(5).Value = CType(被保険者類別第2号,Boolean)
            Me.Adapter.InsertCommand.Parameters(6).Value = CType(被保険者類別第3号,Boolean)
            If (よみ Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(よみ,String)
            End If
            If (氏名 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(氏名,String)
            End If
            If (種類.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(種類.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
            End If
            If (サービス内容 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(サービス内容,String)
            End If
            If (開始 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(11).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(開始,String)
            End If
            If (終了 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(12).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(終了,String)
            End If
            If (要介護区分 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(13).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(13).Value = CType(要介護区分,String)
            End If
            If (郵便番号 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(14).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(14).Value = CType(郵便番号,String)
            End If
            If (住所 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(15).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(15).Value = CType(住所,String)
            End If
            If (連絡先 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(16).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(16).Value = CType(連絡先,String)
            End If
            Me.Adapter.InsertCommand.Parameters(17).Value = CType(利用日月,Boolean)
            Me.Adapter.InsertCommand.Parameters(18).Value = CType(利用日火,Boolean)
            Me.Adapter.InsertCommand.Parameters(19).Value = CType(利用日水,Boolean)
            Me.Adapter.InsertCommand.Parameters(20).Value = CType(利用日木,Boolean)
            Me.Adapter.InsertCommand.Parameters(21).Value = CType(利用日金,Boolean)
            Me.Adapter.InsertCommand.Parameters(22).Value = CType(利用日土,Boolean)
            Me.Adapter.InsertCommand.Parameters(23).Value = CType(利用日日,Boolean)
            If (依頼元 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(24).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(24).Value = CType(依頼元,String)
            End If
            If (サービス事業者 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(25).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(25).Value = CType(サービス事業者,String)
            End If
            If (実施年月 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(26).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(26).Value = CType(実施年月,String)
            End If
            If (介護の種類 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(27).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(27).Value = CType(介護の種類,String)
            End If
            If (公費負担者番号.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(28).Value = CType(公費負担者番号.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(28).Value = Global.System.DBNull.Value
            End If
            If (公費受給者番号.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(29).Value = CType(公費受給者番号.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(29).Value = Global.System.DBNull.Value
            End If
            If (生年月日 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(30).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(30).Value = CType(生年月日,String)
            End If
            If (年齢.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(31).Value = CType(年齢.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(31).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.InsertCommand.Parameters(32).Value = CType(性別男,Boolean)
            Me.Adapter.InsertCommand.Parameters(33).Value = CType(性別女,Boolean)
            If (介護区分 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(34).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(34).Value = CType(介護区分,String)
            End If
            If (変更後介護区分 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(35).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(35).Value = CType(変更後介護区分,String)
            End If
            If (介護区分変更日 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(36).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(36).Value = CType(介護区分変更日,String)
            End If
            If (認定有効期間開始 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(37).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(37).Value = CType(認定有効期間開始,String)
            End If
            If (認定有効期間終了 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(38).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(38).Value = CType(認定有効期間終了,String)
            End If
            If (居宅サービス業者番号 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(39).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(39).Value = CType(居宅サービス業者番号,String)
            End If
            If (居宅サービス業者事業所名 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(40).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(40).Value = CType(居宅サービス業者事業所名,String)
            End If
            If (居宅サービス業者事業所所在地 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(41).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(41).Value = CType(居宅サービス業者事業所所在地,String)
            End If
            If (居宅サービス業者事業所連絡先 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(42).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(42).Value = CType(居宅サービス業者事業所連絡先,String)
            End If
            If (担当者名 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(43).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(43).Value = CType(担当者名,String)
            End If
            If (居宅サービス計画作成依頼届出月日 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(44).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(44).Value = CType(居宅サービス計画作成依頼届出月日,String)
            End If
            If (介護支援事業所 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(45).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(45).Value = CType(介護支援事業所,String)
            End If
            If (介護支援事業所番号 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(46).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(46).Value = CType(介護支援事業所番号,String)
            End If
            If (介護支援事業所郵便番号 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(47).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(47).Value = CType(介護支援事業所郵便番号,String)
            End If
            If (介護支援事業所所在地 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(48).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(48).Value = CType(介護支援事業所所在地,String)
            End If
            If (介護支援事業所連絡先 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(49).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(49).Value = CType(介護支援事業所連絡先,String)
            End If
            Me.Adapter.InsertCommand.Parameters(50).Value = CType(居宅介護支援事業者作成,Boolean)
            Me.Adapter.InsertCommand.Parameters(51).Value = CType(自己作成,Boolean)
            If (受給開始日 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(52).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(52).Value = CType(受給開始日,String)
            End If
            If (受給中止日 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(53).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(53).Value = CType(受給中止日,String)
            End If
            Me.Adapter.InsertCommand.Parameters(54).Value = CType(非該当,Boolean)
            Me.Adapter.InsertCommand.Parameters(55).Value = CType(介護保険施設,Boolean)
            Me.Adapter.InsertCommand.Parameters(56).Value = CType(医療機関入院,Boolean)
            Me.Adapter.InsertCommand.Parameters(57).Value = CType(死亡,Boolean)
            Me.Adapter.InsertCommand.Parameters(58).Value = CType(その他,Boolean)
            If (保険給付率.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(59).Value = CType(保険給付率.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(59).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.InsertCommand.Parameters(60).Value = CType(公費給付有,Boolean)
            Me.Adapter.InsertCommand.Parameters(61).Value = CType(公費給付無,Boolean)
            Me.Adapter.InsertCommand.Parameters(62).Value = CType(低所得者対策有,Boolean)
            Me.Adapter.InsertCommand.Parameters(63).Value = CType(低所得者対策無,Boolean)
            If (前月までの短期入所利用日数 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(64).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(64).Value = CType(前月までの短期入所利用日数,String)
            End If
            If (日付.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(65).Value = CType(日付.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(65).Value = Global.System.DBNull.Value
            End If
            If (公費日数の割合.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(66).Value = CType(公費日数の割合.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(66).Value = Global.System.DBNull.Value
            End If
            If (級地区分 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(67).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(67).Value = CType(級地区分,String)
            End If
            If (サービス識別 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(68).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(68).Value = CType(サービス識別,String)
            End If
            Me.Adapter.InsertCommand.Parameters(69).Value = CType(表示,Boolean)
            If (認定 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(70).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(70).Value = CType(認定,String)
            End If
            If (変更後認定 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(71).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(71).Value = CType(変更後認定,String)
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
            If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.InsertCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.InsertCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.InsertCommand.Connection.Close
                End If
            End Try
        End Function
        
    End Class
    
End Namespace
