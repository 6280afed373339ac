Option Strict Off
Option Explicit On

Namespace 介護給付費単位数等サービスコード_H27FYRevDataSetTableAdapters
    
    Partial Public Class TableAdapterManager
        Inherits Global.System.ComponentModel.Component
        
        Public Property UpdateOrder() As UpdateOrderOption
        
        Public Property BackupDataSetBeforeUpdate() As Boolean
        
        Private Function AdapterTables(ByVal dataSet As 介護給付費単位数等サービスコード_H27FYRevDataSet) As Global.System.Collections.Generic.List(Of Global.System.Collections.Generic.KeyValuePair(Of TableAdapterBase, Global.System.Data.DataTable))
            Dim pairs As New Global.System.Collections.Generic.List(Of Global.System.Collections.Generic.KeyValuePair(Of TableAdapterBase, Global.System.Data.DataTable))
            pairs.Add(New Global.System.Collections.Generic.KeyValuePair(Of TableAdapterBase, Global.System.Data.DataTable)(Me._定期巡回_随時対応型訪問介護TableAdapter, dataSet._定期巡回_随時対応型訪問介護))
            pairs.Add(New Global.System.Collections.Generic.KeyValuePair(Of TableAdapterBase, Global.System.Data.DataTable)(Me._通所介護_2_TableAdapter, dataSet._通所介護_2_))
            pairs.Add(New Global.System.Collections.Generic.KeyValuePair(Of TableAdapterBase, Global.System.Data.DataTable)(Me._通所介護_1_TableAdapter, dataSet._通所介護_1_))
            pairs.Add(New Global.System.Collections.Generic.KeyValuePair(Of TableAdapterBase, Global.System.Data.DataTable)(Me._特定施設入居者生活介護_短期利用_TableAdapter, dataSet._特定施設入居者生活介護_短期利用_))
            pairs.Add(New Global.System.Collections.Generic.KeyValuePair(Of TableAdapterBase, Global.System.Data.DataTable)(Me._特定入所者介護_地域密着型__1_TableAdapter, dataSet._特定入所者介護_地域密着型__1_))
            pairs.Add(New Global.System.Collections.Generic.KeyValuePair(Of TableAdapterBase, Global.System.Data.DataTable)(Me._特定施設入居者生活介護_短期利用以外__2_TableAdapter, dataSet._特定施設入居者生活介護_短期利用以外__2_))
            pairs.Add(New Global.System.Collections.Generic.KeyValuePair(Of TableAdapterBase, Global.System.Data.DataTable)(Me._特定施設入居者生活介護_短期利用以外__1_TableAdapter, dataSet._特定施設入居者生活介護_短期利用以外__1_))
            pairs.Add(New Global.System.Collections.Generic.KeyValuePair(Of TableAdapterBase, Global.System.Data.DataTable)(Me._地域密着型介護老人福祉施設_2_TableAdapter, dataSet._地域密着型介護老人福祉施設_2_))
            pairs.Add(New Global.System.Collections.Generic.KeyValuePair(Of TableAdapterBase, Global.System.Data.DataTable)(Me._地域密着型介護老人福祉施設_1_TableAdapter, dataSet._地域密着型介護老人福祉施設_1_))
            pairs.Add(New Global.System.Collections.Generic.KeyValuePair(Of TableAdapterBase, Global.System.Data.DataTable)(Me._短期入所療養介護_老健_TableAdapter, dataSet._短期入所療養介護_老健_))
            pairs.Add(New Global.System.Collections.Generic.KeyValuePair(Of TableAdapterBase, Global.System.Data.DataTable)(Me._地域密着型通所介護TableAdapter, dataSet.地域密着型通所介護))
            pairs.Add(New Global.System.Collections.Generic.KeyValuePair(Of TableAdapterBase, Global.System.Data.DataTable)(Me._通所リハビリテーションTableAdapter, dataSet.通所リハビリテーション))
            pairs.Add(New Global.System.Collections.Generic.KeyValuePair(Of TableAdapterBase, Global.System.Data.DataTable)(Me._地域密着型特定施設入居者生活介護_短期利用以外_TableAdapter, dataSet._地域密着型特定施設入居者生活介護_短期利用以外_))
            pairs.Add(New Global.System.Collections.Generic.KeyValuePair(Of TableAdapterBase, Global.System.Data.DataTable)(Me._地域密着型特定施設入居者生活介護_短期利用_TableAdapter, dataSet._地域密着型特定施設入居者生活介護_短期利用_))
            pairs.Add(New Global.System.Collections.Generic.KeyValuePair(Of TableAdapterBase, Global.System.Data.DataTable)(Me._特定入所者介護_地域密着型__2_TableAdapter, dataSet._特定入所者介護_地域密着型__2_))
            pairs.Add(New Global.System.Collections.Generic.KeyValuePair(Of TableAdapterBase, Global.System.Data.DataTable)(Me._訪問リハビリテーションTableAdapter, dataSet.訪問リハビリテーション))
            pairs.Add(New Global.System.Collections.Generic.KeyValuePair(Of TableAdapterBase, Global.System.Data.DataTable)(Me._複合型サービス_短期利用以外_TableAdapter, dataSet._複合型サービス_短期利用以外_))
            pairs.Add(New Global.System.Collections.Generic.KeyValuePair(Of TableAdapterBase, Global.System.Data.DataTable)(Me._複合型サービス_短期利用_TableAdapter, dataSet._複合型サービス_短期利用_))
            pairs.Add(New Global.System.Collections.Generic.KeyValuePair(Of TableAdapterBase, Global.System.Data.DataTable)(Me._訪問介護TableAdapter, dataSet.訪問介護))
            pairs.Add(New Global.System.Collections.Generic.KeyValuePair(Of TableAdapterBase, Global.System.Data.DataTable)(Me._夜間対応型訪問介護TableAdapter, dataSet.夜間対応型訪問介護))
            pairs.Add(New Global.System.Collections.Generic.KeyValuePair(Of TableAdapterBase, Global.System.Data.DataTable)(Me._訪問入浴介護TableAdapter, dataSet.訪問入浴介護))
            pairs.Add(New Global.System.Collections.Generic.KeyValuePair(Of TableAdapterBase, Global.System.Data.DataTable)(Me._訪問看護TableAdapter, dataSet.訪問看護))
            pairs.Add(New Global.System.Collections.Generic.KeyValuePair(Of TableAdapterBase, Global.System.Data.DataTable)(Me._特定入所者介護予防サービス_2_TableAdapter, dataSet._特定入所者介護予防サービス_2_))
            pairs.Add(New Global.System.Collections.Generic.KeyValuePair(Of TableAdapterBase, Global.System.Data.DataTable)(Me._特定入所者介護予防サービス_1_TableAdapter, dataSet._特定入所者介護予防サービス_1_))
            pairs.Add(New Global.System.Collections.Generic.KeyValuePair(Of TableAdapterBase, Global.System.Data.DataTable)(Me._特定入所者介護サービスTableAdapter, dataSet.特定入所者介護サービス))
            pairs.Add(New Global.System.Collections.Generic.KeyValuePair(Of TableAdapterBase, Global.System.Data.DataTable)(Me._認知症対応型共同生活介護_短期利用_TableAdapter, dataSet._認知症対応型共同生活介護_短期利用_))
            pairs.Add(New Global.System.Collections.Generic.KeyValuePair(Of TableAdapterBase, Global.System.Data.DataTable)(Me._福祉用具貸与TableAdapter, dataSet.福祉用具貸与))
            pairs.Add(New Global.System.Collections.Generic.KeyValuePair(Of TableAdapterBase, Global.System.Data.DataTable)(Me._認知症対応型通所介護TableAdapter, dataSet.認知症対応型通所介護))
            pairs.Add(New Global.System.Collections.Generic.KeyValuePair(Of TableAdapterBase, Global.System.Data.DataTable)(Me._認知症対応型共同生活介護_短期利用以外_TableAdapter, dataSet._認知症対応型共同生活介護_短期利用以外_))
            pairs.Add(New Global.System.Collections.Generic.KeyValuePair(Of TableAdapterBase, Global.System.Data.DataTable)(Me._短期入所療養介護_医療施設等_TableAdapter, dataSet._短期入所療養介護_医療施設等_))
            pairs.Add(New Global.System.Collections.Generic.KeyValuePair(Of TableAdapterBase, Global.System.Data.DataTable)(Me._介護予防通所介護TableAdapter, dataSet.介護予防通所介護))
            pairs.Add(New Global.System.Collections.Generic.KeyValuePair(Of TableAdapterBase, Global.System.Data.DataTable)(Me._介護予防通所リハビリテーションTableAdapter, dataSet.介護予防通所リハビリテーション))
            pairs.Add(New Global.System.Collections.Generic.KeyValuePair(Of TableAdapterBase, Global.System.Data.DataTable)(Me._介護予防短期入所療養介護_老健_TableAdapter, dataSet._介護予防短期入所療養介護_老健_))
            pairs.Add(New Global.System.Collections.Generic.KeyValuePair(Of TableAdapterBase, Global.System.Data.DataTable)(Me._介護予防特定施設入居者生活介護TableAdapter, dataSet.介護予防特定施設入居者生活介護))
            pairs.Add(New Global.System.Collections.Generic.KeyValuePair(Of TableAdapterBase, Global.System.Data.DataTable)(Me._介護予防認知症対応型通所介護TableAdapter, dataSet.介護予防認知症対応型通所介護))
            pairs.Add(New Global.System.Collections.Generic.KeyValuePair(Of TableAdapterBase, Global.System.Data.DataTable)(Me._介護予防認知症対応型共同生活介護_短期利用以外_TableAdapter, dataSet._介護予防認知症対応型共同生活介護_短期利用以外_))
            pairs.Add(New Global.System.Collections.Generic.KeyValuePair(Of TableAdapterBase, Global.System.Data.DataTable)(Me._介護予防認知症対応型共同生活介護_短期利用_TableAdapter, dataSet._介護予防認知症対応型共同生活介護_短期利用_))
            pairs.Add(New Global.System.Collections.Generic.KeyValuePair(Of TableAdapterBase, Global.System.Data.DataTable)(Me._介護予防小規模多機能型居宅介護_短期利用_TableAdapter, dataSet._介護予防小規模多機能型居宅介護_短期利用_))
            pairs.Add(New Global.System.Collections.Generic.KeyValuePair(Of TableAdapterBase, Global.System.Data.DataTable)(Me._介護予防支援TableAdapter, dataSet.介護予防支援))
            pairs.Add(New Global.System.Collections.Generic.KeyValuePair(Of TableAdapterBase, Global.System.Data.DataTable)(Me._介護予防居宅療養管理指導TableAdapter, dataSet.介護予防居宅療養管理指導))
            pairs.Add(New Global.System.Collections.Generic.KeyValuePair(Of TableAdapterBase, Global.System.Data.DataTable)(Me._介護予防小規模多機能型居宅介護_短期利用以外_TableAdapter, dataSet._介護予防小規模多機能型居宅介護_短期利用以外_))
            pairs.Add(New Global.System.Collections.Generic.KeyValuePair(Of TableAdapterBase, Global.System.Data.DataTable)(Me._介護予防短期入所療養介護_医療施設等_TableAdapter, dataSet._介護予防短期入所療養介護_医療施設等_))
            pairs.Add(New Global.System.Collections.Generic.KeyValuePair(Of TableAdapterBase, Global.System.Data.DataTable)(Me._介護予防短期入所生活介護_2_TableAdapter, dataSet._介護予防短期入所生活介護_2_))
            pairs.Add(New Global.System.Collections.Generic.KeyValuePair(Of TableAdapterBase, Global.System.Data.DataTable)(Me._介護予防短期入所生活介護_1_TableAdapter, dataSet._介護予防短期入所生活介護_1_))
            pairs.Add(New Global.System.Collections.Generic.KeyValuePair(Of TableAdapterBase, Global.System.Data.DataTable)(Me._介護予防福祉用具貸与TableAdapter, dataSet.介護予防福祉用具貸与))
            pairs.Add(New Global.System.Collections.Generic.KeyValuePair(Of TableAdapterBase, Global.System.Data.DataTable)(Me._居宅療養管理指導TableAdapter, dataSet.居宅療養管理指導))
            pairs.Add(New Global.System.Collections.Generic.KeyValuePair(Of TableAdapterBase, Global.System.Data.DataTable)(Me._居宅介護支援TableAdapter, dataSet.居宅介護支援))
            pairs.Add(New Global.System.Collections.Generic.KeyValuePair(Of TableAdapterBase, Global.System.Data.DataTable)(Me._介護老人療養施設TableAdapter, dataSet.介護老人療養施設))
            pairs.Add(New Global.System.Collections.Generic.KeyValuePair(Of TableAdapterBase, Global.System.Data.DataTable)(Me._小規模多機能型居宅介護_短期利用_TableAdapter, dataSet._小規模多機能型居宅介護_短期利用_))
            pairs.Add(New Global.System.Collections.Generic.KeyValuePair(Of TableAdapterBase, Global.System.Data.DataTable)(Me._短期入所生活介護_2_TableAdapter, dataSet._短期入所生活介護_2_))
            pairs.Add(New Global.System.Collections.Generic.KeyValuePair(Of TableAdapterBase, Global.System.Data.DataTable)(Me._短期入所生活介護_1_TableAdapter, dataSet._短期入所生活介護_1_))
            pairs.Add(New Global.System.Collections.Generic.KeyValuePair(Of TableAdapterBase, Global.System.Data.DataTable)(Me._小規模多機能型居宅介護_短期利用以外_TableAdapter, dataSet._小規模多機能型居宅介護_短期利用以外_))
            pairs.Add(New Global.System.Collections.Generic.KeyValuePair(Of TableAdapterBase, Global.System.Data.DataTable)(Me._介護予防訪問看護TableAdapter, dataSet.介護予防訪問看護))
            pairs.Add(New Global.System.Collections.Generic.KeyValuePair(Of TableAdapterBase, Global.System.Data.DataTable)(Me._介護予防訪問介護TableAdapter, dataSet.介護予防訪問介護))
            pairs.Add(New Global.System.Collections.Generic.KeyValuePair(Of TableAdapterBase, Global.System.Data.DataTable)(Me._介護予防訪問リハビリテーションTableAdapter, dataSet.介護予防訪問リハビリテーション))
            pairs.Add(New Global.System.Collections.Generic.KeyValuePair(Of TableAdapterBase, Global.System.Data.DataTable)(Me._介護予防訪問入浴介護TableAdapter, dataSet.介護予防訪問入浴介護))
            pairs.Add(New Global.System.Collections.Generic.KeyValuePair(Of TableAdapterBase, Global.System.Data.DataTable)(Me._介護老人保健施設TableAdapter, dataSet.介護老人保健施設))
            pairs.Add(New Global.System.Collections.Generic.KeyValuePair(Of TableAdapterBase, Global.System.Data.DataTable)(Me._介護老人福祉施設_2_TableAdapter, dataSet._介護老人福祉施設_2_))
            pairs.Add(New Global.System.Collections.Generic.KeyValuePair(Of TableAdapterBase, Global.System.Data.DataTable)(Me._介護老人福祉施設_1_TableAdapter, dataSet._介護老人福祉施設_1_))
            Return pairs
        End Function
        
        Private Function UpdateUpdatedRows(ByVal dataSet As 介護給付費単位数等サービスコード_H27FYRevDataSet, ByVal allChangedRows As Global.System.Collections.Generic.List(Of Global.System.Data.DataRow), ByVal allAddedRows As Global.System.Collections.Generic.List(Of Global.System.Data.DataRow)) As Integer
            Dim result As Integer = 0
            For Each pair In Me.AdapterTables(dataSet)
                If (Not (pair.Key) Is Nothing) Then
                    Dim updatedRows() As Global.System.Data.DataRow = pair.Value.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent).Where(Function(row) Not allAddedRows.Contains(row)).ToArray()
                    If (0 < updatedRows.Length) Then
                        result = (result + pair.Key.Update(updatedRows))
                        allChangedRows.AddRange(updatedRows)
                    End If
                End If
            Next
            Return result
        End Function
        
        Private Function UpdateDeletedRows(ByVal dataSet As 介護給付費単位数等サービスコード_H27FYRevDataSet, ByVal allChangedRows As Global.System.Collections.Generic.List(Of Global.System.Data.DataRow)) As Integer
            Dim result As Integer = 0
            Dim pairs = Me.AdapterTables(dataSet)
            pairs.Reverse
            For Each pair In pairs
                If (Not (pair.Key) Is Nothing) Then
                    Dim deletedRows() As Global.System.Data.DataRow = pair.Value.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                    If (0 < deletedRows.Length) Then
                        result = (result + pair.Key.Update(deletedRows))
                        allChangedRows.AddRange(deletedRows)
                    End If
                End If
            Next
            Return result
        End Function
        
        Protected Overridable Function MatchTableAdapterConnection(ByVal inputConnection As Global.System.Data.IDbConnection) As Boolean
            If (Not (Me._connection) Is Nothing) Then
                Return true
            End If
            If ((Me.Connection Is Nothing)  _
                        OrElse (inputConnection Is Nothing)) Then
                Return true
            End If
            If String.Equals(Me.Connection.ConnectionString, inputConnection.ConnectionString, Global.System.StringComparison.Ordinal) Then
                Return true
            End If
            Return false
        End Function
        
        Public Enum UpdateOrderOption
            
            InsertUpdateDelete = 0
            
            UpdateInsertDelete = 1
        End Enum
    End Class
End Namespace
