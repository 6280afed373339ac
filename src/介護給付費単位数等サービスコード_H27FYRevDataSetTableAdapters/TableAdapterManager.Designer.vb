Namespace 介護給付費単位数等サービスコード_H27FYRevDataSetTableAdapters
    
    Partial Public Class TableAdapterManager
        Inherits Global.System.ComponentModel.Component
        
        Private _介護予防居宅療養管理指導TableAdapter As 介護予防居宅療養管理指導TableAdapter
        
        Private _介護予防支援TableAdapter As 介護予防支援TableAdapter
        
        Private _介護予防小規模多機能型居宅介護_短期利用_TableAdapter As 介護予防小規模多機能型居宅介護_短期利用_TableAdapter
        
        Private _介護予防小規模多機能型居宅介護_短期利用以外_TableAdapter As 介護予防小規模多機能型居宅介護_短期利用以外_TableAdapter
        
        Private _介護予防短期入所生活介護_1_TableAdapter As 介護予防短期入所生活介護_1_TableAdapter
        
        Private _介護予防短期入所生活介護_2_TableAdapter As 介護予防短期入所生活介護_2_TableAdapter
        
        Private _介護予防短期入所療養介護_医療施設等_TableAdapter As 介護予防短期入所療養介護_医療施設等_TableAdapter
        
        Private _介護予防短期入所療養介護_老健_TableAdapter As 介護予防短期入所療養介護_老健_TableAdapter
        
        Private _介護予防通所リハビリテーションTableAdapter As 介護予防通所リハビリテーションTableAdapter
        
        Private _介護予防通所介護TableAdapter As 介護予防通所介護TableAdapter
        
        Private _介護予防特定施設入居者生活介護TableAdapter As 介護予防特定施設入居者生活介護TableAdapter
        
        Private _介護予防認知症対応型共同生活介護_短期利用_TableAdapter As 介護予防認知症対応型共同生活介護_短期利用_TableAdapter
        
        Private _介護予防認知症対応型共同生活介護_短期利用以外_TableAdapter As 介護予防認知症対応型共同生活介護_短期利用以外_TableAdapter
        
        Private _介護予防認知症対応型通所介護TableAdapter As 介護予防認知症対応型通所介護TableAdapter
        
        Private _介護予防福祉用具貸与TableAdapter As 介護予防福祉用具貸与TableAdapter
        
        Private _介護予防訪問リハビリテーションTableAdapter As 介護予防訪問リハビリテーションTableAdapter
        
        Private _介護予防訪問介護TableAdapter As 介護予防訪問介護TableAdapter
        
        Private _介護予防訪問看護TableAdapter As 介護予防訪問看護TableAdapter
        
        Private _介護予防訪問入浴介護TableAdapter As 介護予防訪問入浴介護TableAdapter
        
        Private _介護老人福祉施設_1_TableAdapter As 介護老人福祉施設_1_TableAdapter
        
        Private _介護老人福祉施設_2_TableAdapter As 介護老人福祉施設_2_TableAdapter
        
        Private _介護老人保健施設TableAdapter As 介護老人保健施設TableAdapter
        
        Private _介護老人療養施設TableAdapter As 介護老人療養施設TableAdapter
        
        Private _居宅介護支援TableAdapter As 居宅介護支援TableAdapter
        
        Private _居宅療養管理指導TableAdapter As 居宅療養管理指導TableAdapter
        
        Private _小規模多機能型居宅介護_短期利用_TableAdapter As 小規模多機能型居宅介護_短期利用_TableAdapter
        
        Private _小規模多機能型居宅介護_短期利用以外_TableAdapter As 小規模多機能型居宅介護_短期利用以外_TableAdapter
        
        Private _短期入所生活介護_1_TableAdapter As 短期入所生活介護_1_TableAdapter
        
        Private _短期入所生活介護_2_TableAdapter As 短期入所生活介護_2_TableAdapter
        
        Private _短期入所療養介護_医療施設等_TableAdapter As 短期入所療養介護_医療施設等_TableAdapter
        
        Private _短期入所療養介護_老健_TableAdapter As 短期入所療養介護_老健_TableAdapter
        
        Private _地域密着型介護老人福祉施設_1_TableAdapter As 地域密着型介護老人福祉施設_1_TableAdapter
        
        Private _地域密着型介護老人福祉施設_2_TableAdapter As 地域密着型介護老人福祉施設_2_TableAdapter
        
        Private _地域密着型通所介護TableAdapter As 地域密着型通所介護TableAdapter
        
        Private _地域密着型特定施設入居者生活介護_短期利用_TableAdapter As 地域密着型特定施設入居者生活介護_短期利用_TableAdapter
        
        Private _地域密着型特定施設入居者生活介護_短期利用以外_TableAdapter As 地域密着型特定施設入居者生活介護_短期利用以外_TableAdapter
        
        Private _通所リハビリテーションTableAdapter As 通所リハビリテーションTableAdapter
        
        Private _通所介護_1_TableAdapter As 通所介護_1_TableAdapter
        
        Private _通所介護_2_TableAdapter As 通所介護_2_TableAdapter
        
        Private _定期巡回_随時対応型訪問介護TableAdapter As 定期巡回_随時対応型訪問介護TableAdapter
        
        Private _特定施設入居者生活介護_短期利用_TableAdapter As 特定施設入居者生活介護_短期利用_TableAdapter
        
        Private _特定施設入居者生活介護_短期利用以外__1_TableAdapter As 特定施設入居者生活介護_短期利用以外__1_TableAdapter
        
        Private _特定施設入居者生活介護_短期利用以外__2_TableAdapter As 特定施設入居者生活介護_短期利用以外__2_TableAdapter
        
        Private _特定入所者介護_地域密着型__1_TableAdapter As 特定入所者介護_地域密着型__1_TableAdapter
        
        Private _特定入所者介護_地域密着型__2_TableAdapter As 特定入所者介護_地域密着型__2_TableAdapter
        
        Private _特定入所者介護サービスTableAdapter As 特定入所者介護サービスTableAdapter
        
        Private _特定入所者介護予防サービス_1_TableAdapter As 特定入所者介護予防サービス_1_TableAdapter
        
        Private _特定入所者介護予防サービス_2_TableAdapter As 特定入所者介護予防サービス_2_TableAdapter
        
        Private _認知症対応型共同生活介護_短期利用_TableAdapter As 認知症対応型共同生活介護_短期利用_TableAdapter
        
        Private _認知症対応型共同生活介護_短期利用以外_TableAdapter As 認知症対応型共同生活介護_短期利用以外_TableAdapter
        
        Private _認知症対応型通所介護TableAdapter As 認知症対応型通所介護TableAdapter
        
        Private _福祉用具貸与TableAdapter As 福祉用具貸与TableAdapter
        
        Private _複合型サービス_短期利用_TableAdapter As 複合型サービス_短期利用_TableAdapter
        
        Private _複合型サービス_短期利用以外_TableAdapter As 複合型サービス_短期利用以外_TableAdapter
        
        Private _訪問リハビリテーションTableAdapter As 訪問リハビリテーションTableAdapter
        
        Private _訪問介護TableAdapter As 訪問介護TableAdapter
        
        Private _訪問看護TableAdapter As 訪問看護TableAdapter
        
        Private _訪問入浴介護TableAdapter As 訪問入浴介護TableAdapter
        
        Private _夜間対応型訪問介護TableAdapter As 夜間対応型訪問介護TableAdapter
        
        Private _connection As Global.System.Data.IDbConnection
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public Property Connection() As Global.System.Data.IDbConnection
            Get
                If (Not (Me._connection) Is Nothing) Then
                    Return Me._connection
                End If
                If ((Not (Me._介護予防居宅療養管理指導TableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._介護予防居宅療養管理指導TableAdapter.Connection) Is Nothing)) Then
                    Return Me._介護予防居宅療養管理指導TableAdapter.Connection
                End If
                If ((Not (Me._介護予防支援TableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._介護予防支援TableAdapter.Connection) Is Nothing)) Then
                    Return Me._介護予防支援TableAdapter.Connection
                End If
                If ((Not (Me._介護予防小規模多機能型居宅介護_短期利用_TableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._介護予防小規模多機能型居宅介護_短期利用_TableAdapter.Connection) Is Nothing)) Then
                    Return Me._介護予防小規模多機能型居宅介護_短期利用_TableAdapter.Connection
                End If
                If ((Not (Me._介護予防小規模多機能型居宅介護_短期利用以外_TableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._介護予防小規模多機能型居宅介護_短期利用以外_TableAdapter.Connection) Is Nothing)) Then
                    Return Me._介護予防小規模多機能型居宅介護_短期利用以外_TableAdapter.Connection
                End If
                If ((Not (Me._介護予防短期入所生活介護_1_TableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._介護予防短期入所生活介護_1_TableAdapter.Connection) Is Nothing)) Then
                    Return Me._介護予防短期入所生活介護_1_TableAdapter.Connection
                End If
                If ((Not (Me._介護予防短期入所生活介護_2_TableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._介護予防短期入所生活介護_2_TableAdapter.Connection) Is Nothing)) Then
                    Return Me._介護予防短期入所生活介護_2_TableAdapter.Connection
                End If
                If ((Not (Me._介護予防短期入所療養介護_医療施設等_TableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._介護予防短期入所療養介護_医療施設等_TableAdapter.Connection) Is Nothing)) Then
                    Return Me._介護予防短期入所療養介護_医療施設等_TableAdapter.Connection
                End If
                If ((Not (Me._介護予防短期入所療養介護_老健_TableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._介護予防短期入所療養介護_老健_TableAdapter.Connection) Is Nothing)) Then
                    Return Me._介護予防短期入所療養介護_老健_TableAdapter.Connection
                End If
                If ((Not (Me._介護予防通所リハビリテーションTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._介護予防通所リハビリテーションTableAdapter.Connection) Is Nothing)) Then
                    Return Me._介護予防通所リハビリテーションTableAdapter.Connection
                End If
                If ((Not (Me._介護予防通所介護TableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._介護予防通所介護TableAdapter.Connection) Is Nothing)) Then
                    Return Me._介護予防通所介護TableAdapter.Connection
                End If
                If ((Not (Me._介護予防特定施設入居者生活介護TableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._介護予防特定施設入居者生活介護TableAdapter.Connection) Is Nothing)) Then
                    Return Me._介護予防特定施設入居者生活介護TableAdapter.Connection
                End If
                If ((Not (Me._介護予防認知症対応型共同生活介護_短期利用_TableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._介護予防認知症対応型共同生活介護_短期利用_TableAdapter.Connection) Is Nothing)) Then
                    Return Me._介護予防認知症対応型共同生活介護_短期利用_TableAdapter.Connection
                End If
                If ((Not (Me._介護予防認知症対応型共同生活介護_短期利用以外_TableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._介護予防認知症対応型共同生活介護_短期利用以外_TableAdapter.Connection) Is Nothing)) Then
                    Return Me._介護予防認知症対応型共同生活介護_短期利用以外_TableAdapter.Connection
                End If
                If ((Not (Me._介護予防認知症対応型通所介護TableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._介護予防認知症対応型通所介護TableAdapter.Connection) Is Nothing)) Then
                    Return Me._介護予防認知症対応型通所介護TableAdapter.Connection
                End If
                If ((Not (Me._介護予防福祉用具貸与TableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._介護予防福祉用具貸与TableAdapter.Connection) Is Nothing)) Then
                    Return Me._介護予防福祉用具貸与TableAdapter.Connection
                End If
                If ((Not (Me._介護予防訪問リハビリテーションTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._介護予防訪問リハビリテーションTableAdapter.Connection) Is Nothing)) Then
                    Return Me._介護予防訪問リハビリテーションTableAdapter.Connection
                End If
                If ((Not (Me._介護予防訪問介護TableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._介護予防訪問介護TableAdapter.Connection) Is Nothing)) Then
                    Return Me._介護予防訪問介護TableAdapter.Connection
                End If
                If ((Not (Me._介護予防訪問看護TableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._介護予防訪問看護TableAdapter.Connection) Is Nothing)) Then
                    Return Me._介護予防訪問看護TableAdapter.Connection
                End If
                If ((Not (Me._介護予防訪問入浴介護TableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._介護予防訪問入浴介護TableAdapter.Connection) Is Nothing)) Then
                    Return Me._介護予防訪問入浴介護TableAdapter.Connection
                End If
                If ((Not (Me._介護老人福祉施設_1_TableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._介護老人福祉施設_1_TableAdapter.Connection) Is Nothing)) Then
                    Return Me._介護老人福祉施設_1_TableAdapter.Connection
                End If
                If ((Not (Me._介護老人福祉施設_2_TableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._介護老人福祉施設_2_TableAdapter.Connection) Is Nothing)) Then
                    Return Me._介護老人福祉施設_2_TableAdapter.Connection
                End If
                If ((Not (Me._介護老人保健施設TableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._介護老人保健施設TableAdapter.Connection) Is Nothing)) Then
                    Return Me._介護老人保健施設TableAdapter.Connection
                End If
                If ((Not (Me._介護老人療養施設TableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._介護老人療養施設TableAdapter.Connection) Is Nothing)) Then
                    Return Me._介護老人療養施設TableAdapter.Connection
                End If
                If ((Not (Me._居宅介護支援TableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._居宅介護支援TableAdapter.Connection) Is Nothing)) Then
                    Return Me._居宅介護支援TableAdapter.Connection
                End If
                If ((Not (Me._居宅療養管理指導TableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._居宅療養管理指導TableAdapter.Connection) Is Nothing)) Then
                    Return Me._居宅療養管理指導TableAdapter.Connection
                End If
                If ((Not (Me._小規模多機能型居宅介護_短期利用_TableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._小規模多機能型居宅介護_短期利用_TableAdapter.Connection) Is Nothing)) Then
                    Return Me._小規模多機能型居宅介護_短期利用_TableAdapter.Connection
                End If
                If ((Not (Me._小規模多機能型居宅介護_短期利用以外_TableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._小規模多機能型居宅介護_短期利用以外_TableAdapter.Connection) Is Nothing)) Then
                    Return Me._小規模多機能型居宅介護_短期利用以外_TableAdapter.Connection
                End If
                If ((Not (Me._短期入所生活介護_1_TableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._短期入所生活介護_1_TableAdapter.Connection) Is Nothing)) Then
                    Return Me._短期入所生活介護_1_TableAdapter.Connection
                End If
                If ((Not (Me._短期入所生活介護_2_TableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._短期入所生活介護_2_TableAdapter.Connection) Is Nothing)) Then
                    Return Me._短期入所生活介護_2_TableAdapter.Connection
                End If
                If ((Not (Me._短期入所療養介護_医療施設等_TableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._短期入所療養介護_医療施設等_TableAdapter.Connection) Is Nothing)) Then
                    Return Me._短期入所療養介護_医療施設等_TableAdapter.Connection
                End If
                If ((Not (Me._短期入所療養介護_老健_TableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._短期入所療養介護_老健_TableAdapter.Connection) Is Nothing)) Then
                    Return Me._短期入所療養介護_老健_TableAdapter.Connection
                End If
                If ((Not (Me._地域密着型介護老人福祉施設_1_TableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._地域密着型介護老人福祉施設_1_TableAdapter.Connection) Is Nothing)) Then
                    Return Me._地域密着型介護老人福祉施設_1_TableAdapter.Connection
                End If
                If ((Not (Me._地域密着型介護老人福祉施設_2_TableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._地域密着型介護老人福祉施設_2_TableAdapter.Connection) Is Nothing)) Then
                    Return Me._地域密着型介護老人福祉施設_2_TableAdapter.Connection
                End If
                If ((Not (Me._地域密着型通所介護TableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._地域密着型通所介護TableAdapter.Connection) Is Nothing)) Then
                    Return Me._地域密着型通所介護TableAdapter.Connection
                End If
                If ((Not (Me._地域密着型特定施設入居者生活介護_短期利用_TableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._地域密着型特定施設入居者生活介護_短期利用_TableAdapter.Connection) Is Nothing)) Then
                    Return Me._地域密着型特定施設入居者生活介護_短期利用_TableAdapter.Connection
                End If
                If ((Not (Me._地域密着型特定施設入居者生活介護_短期利用以外_TableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._地域密着型特定施設入居者生活介護_短期利用以外_TableAdapter.Connection) Is Nothing)) Then
                    Return Me._地域密着型特定施設入居者生活介護_短期利用以外_TableAdapter.Connection
                End If
                If ((Not (Me._通所リハビリテーションTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._通所リハビリテーションTableAdapter.Connection) Is Nothing)) Then
                    Return Me._通所リハビリテーションTableAdapter.Connection
                End If
                If ((Not (Me._通所介護_1_TableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._通所介護_1_TableAdapter.Connection) Is Nothing)) Then
                    Return Me._通所介護_1_TableAdapter.Connection
                End If
                If ((Not (Me._通所介護_2_TableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._通所介護_2_TableAdapter.Connection) Is Nothing)) Then
                    Return Me._通所介護_2_TableAdapter.Connection
                End If
                If ((Not (Me._定期巡回_随時対応型訪問介護TableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._定期巡回_随時対応型訪問介護TableAdapter.Connection) Is Nothing)) Then
                    Return Me._定期巡回_随時対応型訪問介護TableAdapter.Connection
                End If
                If ((Not (Me._特定施設入居者生活介護_短期利用_TableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._特定施設入居者生活介護_短期利用_TableAdapter.Connection) Is Nothing)) Then
                    Return Me._特定施設入居者生活介護_短期利用_TableAdapter.Connection
                End If
                If ((Not (Me._特定施設入居者生活介護_短期利用以外__1_TableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._特定施設入居者生活介護_短期利用以外__1_TableAdapter.Connection) Is Nothing)) Then
                    Return Me._特定施設入居者生活介護_短期利用以外__1_TableAdapter.Connection
                End If
                If ((Not (Me._特定施設入居者生活介護_短期利用以外__2_TableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._特定施設入居者生活介護_短期利用以外__2_TableAdapter.Connection) Is Nothing)) Then
                    Return Me._特定施設入居者生活介護_短期利用以外__2_TableAdapter.Connection
                End If
                If ((Not (Me._特定入所者介護_地域密着型__1_TableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._特定入所者介護_地域密着型__1_TableAdapter.Connection) Is Nothing)) Then
                    Return Me._特定入所者介護_地域密着型__1_TableAdapter.Connection
                End If
                If ((Not (Me._特定入所者介護_地域密着型__2_TableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._特定入所者介護_地域密着型__2_TableAdapter.Connection) Is Nothing)) Then
                    Return Me._特定入所者介護_地域密着型__2_TableAdapter.Connection
                End If
                If ((Not (Me._特定入所者介護サービスTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._特定入所者介護サービスTableAdapter.Connection) Is Nothing)) Then
                    Return Me._特定入所者介護サービスTableAdapter.Connection
                End If
                If ((Not (Me._特定入所者介護予防サービス_1_TableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._特定入所者介護予防サービス_1_TableAdapter.Connection) Is Nothing)) Then
                    Return Me._特定入所者介護予防サービス_1_TableAdapter.Connection
                End If
                If ((Not (Me._特定入所者介護予防サービス_2_TableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._特定入所者介護予防サービス_2_TableAdapter.Connection) Is Nothing)) Then
                    Return Me._特定入所者介護予防サービス_2_TableAdapter.Connection
                End If
                If ((Not (Me._認知症対応型共同生活介護_短期利用_TableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._認知症対応型共同生活介護_短期利用_TableAdapter.Connection) Is Nothing)) Then
                    Return Me._認知症対応型共同生活介護_短期利用_TableAdapter.Connection
                End If
                If ((Not (Me._認知症対応型共同生活介護_短期利用以外_TableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._認知症対応型共同生活介護_短期利用以外_TableAdapter.Connection) Is Nothing)) Then
                    Return Me._認知症対応型共同生活介護_短期利用以外_TableAdapter.Connection
                End If
                If ((Not (Me._認知症対応型通所介護TableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._認知症対応型通所介護TableAdapter.Connection) Is Nothing)) Then
                    Return Me._認知症対応型通所介護TableAdapter.Connection
                End If
                If ((Not (Me._福祉用具貸与TableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._福祉用具貸与TableAdapter.Connection) Is Nothing)) Then
                    Return Me._福祉用具貸与TableAdapter.Connection
                End If
                If ((Not (Me._複合型サービス_短期利用_TableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._複合型サービス_短期利用_TableAdapter.Connection) Is Nothing)) Then
                    Return Me._複合型サービス_短期利用_TableAdapter.Connection
                End If
                If ((Not (Me._複合型サービス_短期利用以外_TableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._複合型サービス_短期利用以外_TableAdapter.Connection) Is Nothing)) Then
                    Return Me._複合型サービス_短期利用以外_TableAdapter.Connection
                End If
                If ((Not (Me._訪問リハビリテーションTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._訪問リハビリテーションTableAdapter.Connection) Is Nothing)) Then
                    Return Me._訪問リハビリテーションTableAdapter.Connection
                End If
                If ((Not (Me._訪問介護TableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._訪問介護TableAdapter.Connection) Is Nothing)) Then
                    Return Me._訪問介護TableAdapter.Connection
                End If
                If ((Not (Me._訪問看護TableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._訪問看護TableAdapter.Connection) Is Nothing)) Then
                    Return Me._訪問看護TableAdapter.Connection
                End If
                If ((Not (Me._訪問入浴介護TableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._訪問入浴介護TableAdapter.Connection) Is Nothing)) Then
                    Return Me._訪問入浴介護TableAdapter.Connection
                End If
                If ((Not (Me._夜間対応型訪問介護TableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._夜間対応型訪問介護TableAdapter.Connection) Is Nothing)) Then
                    Return Me._夜間対応型訪問介護TableAdapter.Connection
                End If
                Return Nothing
            End Get
            Set
                Me._connection = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property TableAdapterInstanceCount() As Integer
            Get
                Dim count As Integer = 0
                If (Not (Me._介護予防居宅療養管理指導TableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._介護予防支援TableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._介護予防小規模多機能型居宅介護_短期利用_TableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._介護予防小規模多機能型居宅介護_短期利用以外_TableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._介護予防短期入所生活介護_1_TableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._介護予防短期入所生活介護_2_TableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._介護予防短期入所療養介護_医療施設等_TableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._介護予防短期入所療養介護_老健_TableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._介護予防通所リハビリテーションTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._介護予防通所介護TableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._介護予防特定施設入居者生活介護TableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._介護予防認知症対応型共同生活介護_短期利用_TableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._介護予防認知症対応型共同生活介護_短期利用以外_TableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._介護予防認知症対応型通所介護TableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._介護予防福祉用具貸与TableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._介護予防訪問リハビリテーションTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._介護予防訪問介護TableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._介護予防訪問看護TableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._介護予防訪問入浴介護TableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._介護老人福祉施設_1_TableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._介護老人福祉施設_2_TableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._介護老人保健施設TableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._介護老人療養施設TableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._居宅介護支援TableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._居宅療養管理指導TableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._小規模多機能型居宅介護_短期利用_TableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._小規模多機能型居宅介護_短期利用以外_TableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._短期入所生活介護_1_TableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._短期入所生活介護_2_TableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._短期入所療養介護_医療施設等_TableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._短期入所療養介護_老健_TableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._地域密着型介護老人福祉施設_1_TableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._地域密着型介護老人福祉施設_2_TableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._地域密着型通所介護TableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._地域密着型特定施設入居者生活介護_短期利用_TableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._地域密着型特定施設入居者生活介護_短期利用以外_TableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._通所リハビリテーションTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._通所介護_1_TableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._通所介護_2_TableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._定期巡回_随時対応型訪問介護TableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._特定施設入居者生活介護_短期利用_TableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._特定施設入居者生活介護_短期利用以外__1_TableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._特定施設入居者生活介護_短期利用以外__2_TableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._特定入所者介護_地域密着型__1_TableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._特定入所者介護_地域密着型__2_TableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._特定入所者介護サービスTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._特定入所者介護予防サービス_1_TableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._特定入所者介護予防サービス_2_TableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._認知症対応型共同生活介護_短期利用_TableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._認知症対応型共同生活介護_短期利用以外_TableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._認知症対応型通所介護TableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._福祉用具貸与TableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._複合型サービス_短期利用_TableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._複合型サービス_短期利用以外_TableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._訪問リハビリテーションTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._訪問介護TableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._訪問看護TableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._訪問入浴介護TableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._夜間対応型訪問介護TableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                Return count
            End Get
        End Property
    End Class
End Namespace
