Option Strict Off
Option Explicit On

Namespace 介護給付費単位数等サービスコード_H27FYRevDataSetTableAdapters
    
    Public MustInherit Class TableAdapterBase
        Inherits Global.System.ComponentModel.Component
        
        Friend ReadOnly Property Adapter() As Global.System.Data.OleDb.OleDbDataAdapter = New Global.System.Data.OleDb.OleDbDataAdapter()
        
        Friend Property Connection() As Global.System.Data.OleDb.OleDbConnection
        
        Friend Property Transaction() As Global.System.Data.OleDb.OleDbTransaction
        
        Public Overridable Function Update(ByVal dataRows() As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(dataRows)
        End Function
    End Class
    
    Partial Public Class 介護予防居宅療養管理指導TableAdapter : Inherits TableAdapterBase : End Class
    Partial Public Class 介護予防支援TableAdapter : Inherits TableAdapterBase : End Class
    Partial Public Class 介護予防小規模多機能型居宅介護_短期利用_TableAdapter : Inherits TableAdapterBase : End Class
    Partial Public Class 介護予防小規模多機能型居宅介護_短期利用以外_TableAdapter : Inherits TableAdapterBase : End Class
    Partial Public Class 介護予防短期入所生活介護_1_TableAdapter : Inherits TableAdapterBase : End Class
    Partial Public Class 介護予防短期入所生活介護_2_TableAdapter : Inherits TableAdapterBase : End Class
    Partial Public Class 介護予防短期入所療養介護_医療施設等_TableAdapter : Inherits TableAdapterBase : End Class
    Partial Public Class 介護予防短期入所療養介護_老健_TableAdapter : Inherits TableAdapterBase : End Class
    Partial Public Class 介護予防通所リハビリテーションTableAdapter : Inherits TableAdapterBase : End Class
    Partial Public Class 介護予防通所介護TableAdapter : Inherits TableAdapterBase : End Class
    Partial Public Class 介護予防特定施設入居者生活介護TableAdapter : Inherits TableAdapterBase : End Class
    Partial Public Class 介護予防認知症対応型共同生活介護_短期利用_TableAdapter : Inherits TableAdapterBase : End Class
    Partial Public Class 介護予防認知症対応型共同生活介護_短期利用以外_TableAdapter : Inherits TableAdapterBase : End Class
    Partial Public Class 介護予防認知症対応型通所介護TableAdapter : Inherits TableAdapterBase : End Class
    Partial Public Class 介護予防福祉用具貸与TableAdapter : Inherits TableAdapterBase : End Class
    Partial Public Class 介護予防訪問リハビリテーションTableAdapter : Inherits TableAdapterBase : End Class
    Partial Public Class 介護予防訪問介護TableAdapter : Inherits TableAdapterBase : End Class
    Partial Public Class 介護予防訪問看護TableAdapter : Inherits TableAdapterBase : End Class
    Partial Public Class 介護予防訪問入浴介護TableAdapter : Inherits TableAdapterBase : End Class
    Partial Public Class 介護老人福祉施設_1_TableAdapter : Inherits TableAdapterBase : End Class
    Partial Public Class 介護老人福祉施設_2_TableAdapter : Inherits TableAdapterBase : End Class
    Partial Public Class 介護老人保健施設TableAdapter : Inherits TableAdapterBase : End Class
    Partial Public Class 介護老人療養施設TableAdapter : Inherits TableAdapterBase : End Class
    Partial Public Class 居宅介護支援TableAdapter : Inherits TableAdapterBase : End Class
    Partial Public Class 居宅療養管理指導TableAdapter : Inherits TableAdapterBase : End Class
    Partial Public Class 小規模多機能型居宅介護_短期利用_TableAdapter : Inherits TableAdapterBase : End Class
    Partial Public Class 小規模多機能型居宅介護_短期利用以外_TableAdapter : Inherits TableAdapterBase : End Class
    Partial Public Class 短期入所生活介護_1_TableAdapter : Inherits TableAdapterBase : End Class
    Partial Public Class 短期入所生活介護_2_TableAdapter : Inherits TableAdapterBase : End Class
    Partial Public Class 短期入所療養介護_医療施設等_TableAdapter : Inherits TableAdapterBase : End Class
    Partial Public Class 短期入所療養介護_老健_TableAdapter : Inherits TableAdapterBase : End Class
    Partial Public Class 地域密着型介護老人福祉施設_1_TableAdapter : Inherits TableAdapterBase : End Class
    Partial Public Class 地域密着型介護老人福祉施設_2_TableAdapter : Inherits TableAdapterBase : End Class
    Partial Public Class 地域密着型通所介護TableAdapter : Inherits TableAdapterBase : End Class
    Partial Public Class 地域密着型特定施設入居者生活介護_短期利用_TableAdapter : Inherits TableAdapterBase : End Class
    Partial Public Class 地域密着型特定施設入居者生活介護_短期利用以外_TableAdapter : Inherits TableAdapterBase : End Class
    Partial Public Class 通所リハビリテーションTableAdapter : Inherits TableAdapterBase : End Class
    Partial Public Class 通所介護_1_TableAdapter : Inherits TableAdapterBase : End Class
    Partial Public Class 通所介護_2_TableAdapter : Inherits TableAdapterBase : End Class
    Partial Public Class 定期巡回_随時対応型訪問介護TableAdapter : Inherits TableAdapterBase : End Class
    Partial Public Class 特定施設入居者生活介護_短期利用_TableAdapter : Inherits TableAdapterBase : End Class
    Partial Public Class 特定施設入居者生活介護_短期利用以外__1_TableAdapter : Inherits TableAdapterBase : End Class
    Partial Public Class 特定施設入居者生活介護_短期利用以外__2_TableAdapter : Inherits TableAdapterBase : End Class
    Partial Public Class 特定入所者介護_地域密着型__1_TableAdapter : Inherits TableAdapterBase : End Class
    Partial Public Class 特定入所者介護_地域密着型__2_TableAdapter : Inherits TableAdapterBase : End Class
    Partial Public Class 特定入所者介護サービスTableAdapter : Inherits TableAdapterBase : End Class
    Partial Public Class 特定入所者介護予防サービス_1_TableAdapter : Inherits TableAdapterBase : End Class
    Partial Public Class 特定入所者介護予防サービス_2_TableAdapter : Inherits TableAdapterBase : End Class
    Partial Public Class 認知症対応型共同生活介護_短期利用_TableAdapter : Inherits TableAdapterBase : End Class
    Partial Public Class 認知症対応型共同生活介護_短期利用以外_TableAdapter : Inherits TableAdapterBase : End Class
    Partial Public Class 認知症対応型通所介護TableAdapter : Inherits TableAdapterBase : End Class
    Partial Public Class 福祉用具貸与TableAdapter : Inherits TableAdapterBase : End Class
    Partial Public Class 複合型サービス_短期利用_TableAdapter : Inherits TableAdapterBase : End Class
    Partial Public Class 複合型サービス_短期利用以外_TableAdapter : Inherits TableAdapterBase : End Class
    Partial Public Class 訪問リハビリテーションTableAdapter : Inherits TableAdapterBase : End Class
    Partial Public Class 訪問介護TableAdapter : Inherits TableAdapterBase : End Class
    Partial Public Class 訪問看護TableAdapter : Inherits TableAdapterBase : End Class
    Partial Public Class 訪問入浴介護TableAdapter : Inherits TableAdapterBase : End Class
    Partial Public Class 夜間対応型訪問介護TableAdapter : Inherits TableAdapterBase : End Class
    
End Namespace
