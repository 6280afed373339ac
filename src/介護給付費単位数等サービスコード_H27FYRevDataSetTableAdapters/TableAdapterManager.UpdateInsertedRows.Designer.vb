Option Strict Off
Option Explicit On

Namespace 介護給付費単位数等サービスコード_H27FYRevDataSetTableAdapters
    
    Partial Public Class TableAdapterManager
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Function UpdateInsertedRows(ByVal dataSet As 介護給付費単位数等サービスコード_H27FYRevDataSet, ByVal allAddedRows As Global.System.Collections.Generic.List(Of Global.System.Data.DataRow)) As Integer
            Dim result As Integer = 0
            If (Not (Me._定期巡回_随時対応型訪問介護TableAdapter) Is Nothing) Then
                Dim o_定期巡回_随時対応型訪問介護Rows() As Global.System.Data.DataRow = dataSet._定期巡回_随時対応型訪問介護.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (o_定期巡回_随時対応型訪問介護Rows) Is Nothing)  _
                            AndAlso (0 < o_定期巡回_随時対応型訪問介護Rows.Length)) Then
                    result = (result + Me._定期巡回_随時対応型訪問介護TableAdapter.Update(o_定期巡回_随時対応型訪問介護Rows))
                    allAddedRows.AddRange(o_定期巡回_随時対応型訪問介護Rows)
                End If
            End If
            If (Not (Me._通所介護_2_TableAdapter) Is Nothing) Then
                Dim o_通所介護_2_Rows() As Global.System.Data.DataRow = dataSet._通所介護_2_.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (o_通所介護_2_Rows) Is Nothing)  _
                            AndAlso (0 < o_通所介護_2_Rows.Length)) Then
                    result = (result + Me._通所介護_2_TableAdapter.Update(o_通所介護_2_Rows))
                    allAddedRows.AddRange(o_通所介護_2_Rows)
                End If
            End If
            If (Not (Me._通所介護_1_TableAdapter) Is Nothing) Then
                Dim o_通所介護_1_Rows() As Global.System.Data.DataRow = dataSet._通所介護_1_.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (o_通所介護_1_Rows) Is Nothing)  _
                            AndAlso (0 < o_通所介護_1_Rows.Length)) Then
                    result = (result + Me._通所介護_1_TableAdapter.Update(o_通所介護_1_Rows))
                    allAddedRows.AddRange(o_通所介護_1_Rows)
                End If
            End If
            If (Not (Me._特定施設入居者生活介護_短期利用_TableAdapter) Is Nothing) Then
                Dim o_特定施設入居者生活介護_短期利用_Rows() As Global.System.Data.DataRow = dataSet._特定施設入居者生活介護_短期利用_.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (o_特定施設入居者生活介護_短期利用_Rows) Is Nothing)  _
                            AndAlso (0 < o_特定施設入居者生活介護_短期利用_Rows.Length)) Then
                    result = (result + Me._特定施設入居者生活介護_短期利用_TableAdapter.Update(o_特定施設入居者生活介護_短期利用_Rows))
                    allAddedRows.AddRange(o_特定施設入居者生活介護_短期利用_Rows)
                End If
            End If
            If (Not (Me._特定入所者介護_地域密着型__1_TableAdapter) Is Nothing) Then
                Dim o_特定入所者介護_地域密着型__1_Rows() As Global.System.Data.DataRow = dataSet._特定入所者介護_地域密着型__1_.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (o_特定入所者介護_地域密着型__1_Rows) Is Nothing)  _
                            AndAlso (0 < o_特定入所者介護_地域密着型__1_Rows.Length)) Then
                    result = (result + Me._特定入所者介護_地域密着型__1_TableAdapter.Update(o_特定入所者介護_地域密着型__1_Rows))
                    allAddedRows.AddRange(o_特定入所者介護_地域密着型__1_Rows)
                End If
            End If
            If (Not (Me._特定施設入居者生活介護_短期利用以外__2_TableAdapter) Is Nothing) Then
                Dim o_特定施設入居者生活介護_短期利用以外__2_Rows() As Global.System.Data.DataRow = dataSet._特定施設入居者生活介護_短期利用以外__2_.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (o_特定施設入居者生活介護_短期利用以外__2_Rows) Is Nothing)  _
                            AndAlso (0 < o_特定施設入居者生活介護_短期利用以外__2_Rows.Length)) Then
                    result = (result + Me._特定施設入居者生活介護_短期利用以外__2_TableAdapter.Update(o_特定施設入居者生活介護_短期利用以外__2_Rows))
                    allAddedRows.AddRange(o_特定施設入居者生活介護_短期利用以外__2_Rows)
                End If
            End If
            If (Not (Me._特定施設入居者生活介護_短期利用以外__1_TableAdapter) Is Nothing) Then
                Dim o_特定施設入居者生活介護_短期利用以外__1_Rows() As Global.System.Data.DataRow = dataSet._特定施設入居者生活介護_短期利用以外__1_.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (o_特定施設入居者生活介護_短期利用以外__1_Rows) Is Nothing)  _
                            AndAlso (0 < o_特定施設入居者生活介護_短期利用以外__1_Rows.Length)) Then
                    result = (result + Me._特定施設入居者生活介護_短期利用以外__1_TableAdapter.Update(o_特定施設入居者生活介護_短期利用以外__1_Rows))
                    allAddedRows.AddRange(o_特定施設入居者生活介護_短期利用以外__1_Rows)
                End If
            End If
            If (Not (Me._地域密着型介護老人福祉施設_2_TableAdapter) Is Nothing) Then
                Dim o_地域密着型介護老人福祉施設_2_Rows() As Global.System.Data.DataRow = dataSet._地域密着型介護老人福祉施設_2_.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (o_地域密着型介護老人福祉施設_2_Rows) Is Nothing)  _
                            AndAlso (0 < o_地域密着型介護老人福祉施設_2_Rows.Length)) Then
                    result = (result + Me._地域密着型介護老人福祉施設_2_TableAdapter.Update(o_地域密着型介護老人福祉施設_2_Rows))
                    allAddedRows.AddRange(o_地域密着型介護老人福祉施設_2_Rows)
                End If
            End If
            If (Not (Me._地域密着型介護老人福祉施設_1_TableAdapter) Is Nothing) Then
                Dim o_地域密着型介護老人福祉施設_1_Rows() As Global.System.Data.DataRow = dataSet._地域密着型介護老人福祉施設_1_.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (o_地域密着型介護老人福祉施設_1_Rows) Is Nothing)  _
                            AndAlso (0 < o_地域密着型介護老人福祉施設_1_Rows.Length)) Then
                    result = (result + Me._地域密着型介護老人福祉施設_1_TableAdapter.Update(o_地域密着型介護老人福祉施設_1_Rows))
                    allAddedRows.AddRange(o_地域密着型介護老人福祉施設_1_Rows)
                End If
            End If
            If (Not (Me._短期入所療養介護_老健_TableAdapter) Is Nothing) Then
                Dim o_短期入所療養介護_老健_Rows() As Global.System.Data.DataRow = dataSet._短期入所療養介護_老健_.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (o_短期入所療養介護_老健_Rows) Is Nothing)  _
                            AndAlso (0 < o_短期入所療養介護_老健_Rows.Length)) Then
                    result = (result + Me._短期入所療養介護_老健_TableAdapter.Update(o_短期入所療養介護_老健_Rows))
                    allAddedRows.AddRange(o_短期入所療養介護_老健_Rows)
                End If
            End If
            If (Not (Me._地域密着型通所介護TableAdapter) Is Nothing) Then
                Dim o_地域密着型通所介護Rows() As Global.System.Data.DataRow = dataSet.地域密着型通所介護.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (o_地域密着型通所介護Rows) Is Nothing)  _
                            AndAlso (0 < o_地域密着型通所介護Rows.Length)) Then
                    result = (result + Me._地域密着型通所介護TableAdapter.Update(o_地域密着型通所介護Rows))
                    allAddedRows.AddRange(o_地域密着型通所介護Rows)
                End If
            End If
            If (Not (Me._通所リハビリテーションTableAdapter) Is Nothing) Then
                Dim o_通所リハビリテーションRows() As Global.System.Data.DataRow = dataSet.通所リハビリテーション.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (o_通所リハビリテーションRows) Is Nothing)  _
                            AndAlso (0 < o_通所リハビリテーションRows.Length)) Then
                    result = (result + Me._通所リハビリテーションTableAdapter.Update(o_通所リハビリテーションRows))
                    allAddedRows.AddRange(o_通所リハビリテーションRows)
                End If
            End If
            If (Not (Me._地域密着型特定施設入居者生活介護_短期利用以外_TableAdapter) Is Nothing) Then
                Dim o_地域密着型特定施設入居者生活介護_短期利用以外_Rows() As Global.System.Data.DataRow = dataSet._地域密着型特定施設入居者生活介護_短期利用以外_.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (o_地域密着型特定施設入居者生活介護_短期利用以外_Rows) Is Nothing)  _
                            AndAlso (0 < o_地域密着型特定施設入居者生活介護_短期利用以外_Rows.Length)) Then
                    result = (result + Me._地域密着型特定施設入居者生活介護_短期利用以外_TableAdapter.Update(o_地域密着型特定施設入居者生活介護_短期利用以外_Rows))
                    allAddedRows.AddRange(o_地域密着型特定施設入居者生活介護_短期利用以外_Rows)
                End If
            End If
            If (Not (Me._地域密着型特定施設入居者生活介護_短期利用_TableAdapter) Is Nothing) Then
                Dim o_地域密着型特定施設入居者生活介護_短期利用_Rows() As Global.System.Data.DataRow = dataSet._地域密着型特定施設入居者生活介護_短期利用_.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (o_地域密着型特定施設入居者生活介護_短期利用_Rows) Is Nothing)  _
                            AndAlso (0 < o_地域密着型特定施設入居者生活介護_短期利用_Rows.Length)) Then
                    result = (result + Me._地域密着型特定施設入居者生活介護_短期利用_TableAdapter.Update(o_地域密着型特定施設入居者生活介護_短期利用_Rows))
                    allAddedRows.AddRange(o_地域密着型特定施設入居者生活介護_短期利用_Rows)
                End If
            End If
            If (Not (Me._特定入所者介護_地域密着型__2_TableAdapter) Is Nothing) Then
                Dim o_特定入所者介護_地域密着型__2_Rows() As Global.System.Data.DataRow = dataSet._特定入所者介護_地域密着型__2_.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (o_特定入所者介護_地域密着型__2_Rows) Is Nothing)  _
                            AndAlso (0 < o_特定入所者介護_地域密着型__2_Rows.Length)) Then
                    result = (result + Me._特定入所者介護_地域密着型__2_TableAdapter.Update(o_特定入所者介護_地域密着型__2_Rows))
                    allAddedRows.AddRange(o_特定入所者介護_地域密着型__2_Rows)
                End If
            End If
            If (Not (Me._訪問リハビリテーションTableAdapter) Is Nothing) Then
                Dim o_訪問リハビリテーションRows() As Global.System.Data.DataRow = dataSet.訪問リハビリテーション.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (o_訪問リハビリテーションRows) Is Nothing)  _
                            AndAlso (0 < o_訪問リハビリテーションRows.Length)) Then
                    result = (result + Me._訪問リハビリテーションTableAdapter.Update(o_訪問リハビリテーションRows))
                    allAddedRows.AddRange(o_訪問リハビリテーションRows)
                End If
            End If
            If (Not (Me._複合型サービス_短期利用以外_TableAdapter) Is Nothing) Then
                Dim o_複合型サービス_短期利用以外_Rows() As Global.System.Data.DataRow = dataSet._複合型サービス_短期利用以外_.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (o_複合型サービス_短期利用以外_Rows) Is Nothing)  _
                            AndAlso (0 < o_複合型サービス_短期利用以外_Rows.Length)) Then
                    result = (result + Me._複合型サービス_短期利用以外_TableAdapter.Update(o_複合型サービス_短期利用以外_Rows))
                    allAddedRows.AddRange(o_複合型サービス_短期利用以外_Rows)
                End If
            End If
            If (Not (Me._複合型サービス_短期利用_TableAdapter) Is Nothing) Then
                Dim o_複合型サービス_短期利用_Rows() As Global.System.Data.DataRow = dataSet._複合型サービス_短期利用_.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (o_複合型サービス_短期利用_Rows) Is Nothing)  _
                            AndAlso (0 < o_複合型サービス_短期利用_Rows.Length)) Then
                    result = (result + Me._複合型サービス_短期利用_TableAdapter.Update(o_複合型サービス_短期利用_Rows))
                    allAddedRows.AddRange(o_複合型サービス_短期利用_Rows)
                End If
            End If
            If (Not (Me._訪問介護TableAdapter) Is Nothing) Then
                Dim o_訪問介護Rows() As Global.System.Data.DataRow = dataSet.訪問介護.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (o_訪問介護Rows) Is Nothing)  _
                            AndAlso (0 < o_訪問介護Rows.Length)) Then
                    result = (result + Me._訪問介護TableAdapter.Update(o_訪問介護Rows))
                    allAddedRows.AddRange(o_訪問介護Rows)
                End If
            End If
            If (Not (Me._夜間対応型訪問介護TableAdapter) Is Nothing) Then
                Dim o_夜間対応型訪問介護Rows() As Global.System.Data.DataRow = dataSet.夜間対応型訪問介護.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (o_夜間対応型訪問介護Rows) Is Nothing)  _
                            AndAlso (0 < o_夜間対応型訪問介護Rows.Length)) Then
                    result = (result + Me._夜間対応型訪問介護TableAdapter.Update(o_夜間対応型訪問介護Rows))
                    allAddedRows.AddRange(o_夜間対応型訪問介護Rows)
                End If
            End If
            If (Not (Me._訪問入浴介護TableAdapter) Is Nothing) Then
                Dim o_訪問入浴介護Rows() As Global.System.Data.DataRow = dataSet.訪問入浴介護.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (o_訪問入浴介護Rows) Is Nothing)  _
                            AndAlso (0 < o_訪問入浴介護Rows.Length)) Then
                    result = (result + Me._訪問入浴介護TableAdapter.Update(o_訪問入浴介護Rows))
                    allAddedRows.AddRange(o_訪問入浴介護Rows)
                End If
            End If
            If (Not (Me._訪問看護TableAdapter) Is Nothing) Then
                Dim o_訪問看護Rows() As Global.System.Data.DataRow = dataSet.訪問看護.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (o_訪問看護Rows) Is Nothing)  _
                            AndAlso (0 < o_訪問看護Rows.Length)) Then
                    result = (result + Me._訪問看護TableAdapter.Update(o_訪問看護Rows))
                    allAddedRows.AddRange(o_訪問看護Rows)
                End If
            End If
            If (Not (Me._特定入所者介護予防サービス_2_TableAdapter) Is Nothing) Then
                Dim o_特定入所者介護予防サービス_2_Rows() As Global.System.Data.DataRow = dataSet._特定入所者介護予防サービス_2_.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (o_特定入所者介護予防サービス_2_Rows) Is Nothing)  _
                            AndAlso (0 < o_特定入所者介護予防サービス_2_Rows.Length)) Then
                    result = (result + Me._特定入所者介護予防サービス_2_TableAdapter.Update(o_特定入所者介護予防サービス_2_Rows))
                    allAddedRows.AddRange(o_特定入所者介護予防サービス_2_Rows)
                End If
            End If
            If (Not (Me._特定入所者介護予防サービス_1_TableAdapter) Is Nothing) Then
                Dim o_特定入所者介護予防サービス_1_Rows() As Global.System.Data.DataRow = dataSet._特定入所者介護予防サービス_1_.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (o_特定入所者介護予防サービス_1_Rows) Is Nothing)  _
                            AndAlso (0 < o_特定入所者介護予防サービス_1_Rows.Length)) Then
                    result = (result + Me._特定入所者介護予防サービス_1_TableAdapter.Update(o_特定入所者介護予防サービス_1_Rows))
                    allAddedRows.AddRange(o_特定入所者介護予防サービス_1_Rows)
                End If
            End If
            If (Not (Me._特定入所者介護サービスTableAdapter) Is Nothing) Then
                Dim o_特定入所者介護サービスRows() As Global.System.Data.DataRow = dataSet.特定入所者介護サービス.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (o_特定入所者介護サービスRows) Is Nothing)  _
                            AndAlso (0 < o_特定入所者介護サービスRows.Length)) Then
                    result = (result + Me._特定入所者介護サービスTableAdapter.Update(o_特定入所者介護サービスRows))
                    allAddedRows.AddRange(o_特定入所者介護サービスRows)
                End If
            End If
            If (Not (Me._認知症対応型共同生活介護_短期利用_TableAdapter) Is Nothing) Then
                Dim o_認知症対応型共同生活介護_短期利用_Rows() As Global.System.Data.DataRow = dataSet._認知症対応型共同生活介護_短期利用_.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (o_認知症対応型共同生活介護_短期利用_Rows) Is Nothing)  _
                            AndAlso (0 < o_認知症対応型共同生活介護_短期利用_Rows.Length)) Then
                    result = (result + Me._認知症対応型共同生活介護_短期利用_TableAdapter.Update(o_認知症対応型共同生活介護_短期利用_Rows))
                    allAddedRows.AddRange(o_認知症対応型共同生活介護_短期利用_Rows)
                End If
            End If
            If (Not (Me._福祉用具貸与TableAdapter) Is Nothing) Then
                Dim o_福祉用具貸与Rows() As Global.System.Data.DataRow = dataSet.福祉用具貸与.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (o_福祉用具貸与Rows) Is Nothing)  _
                            AndAlso (0 < o_福祉用具貸与Rows.Length)) Then
                    result = (result + Me._福祉用具貸与TableAdapter.Update(o_福祉用具貸与Rows))
                    allAddedRows.AddRange(o_福祉用具貸与Rows)
                End If
            End If
            If (Not (Me._認知症対応型通所介護TableAdapter) Is Nothing) Then
                Dim o_認知症対応型通所介護Rows() As Global.System.Data.DataRow = dataSet.認知症対応型通所介護.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (o_認知症対応型通所介護Rows) Is Nothing)  _
                            AndAlso (0 < o_認知症対応型通所介護Rows.Length)) Then
                    result = (result + Me._認知症対応型通所介護TableAdapter.Update(o_認知症対応型通所介護Rows))
                    allAddedRows.AddRange(o_認知症対応型通所介護Rows)
                End If
            End If
            If (Not (Me._認知症対応型共同生活介護_短期利用以外_TableAdapter) Is Nothing) Then
                Dim o_認知症対応型共同生活介護_短期利用以外_Rows() As Global.System.Data.DataRow = dataSet._認知症対応型共同生活介護_短期利用以外_.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (o_認知症対応型共同生活介護_短期利用以外_Rows) Is Nothing)  _
                            AndAlso (0 < o_認知症対応型共同生活介護_短期利用以外_Rows.Length)) Then
                    result = (result + Me._認知症対応型共同生活介護_短期利用以外_TableAdapter.Update(o_認知症対応型共同生活介護_短期利用以外_Rows))
                    allAddedRows.AddRange(o_認知症対応型共同生活介護_短期利用以外_Rows)
                End If
            End If
            If (Not (Me._短期入所療養介護_医療施設等_TableAdapter) Is Nothing) Then
                Dim o_短期入所療養介護_医療施設等_Rows() As Global.System.Data.DataRow = dataSet._短期入所療養介護_医療施設等_.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (o_短期入所療養介護_医療施設等_Rows) Is Nothing)  _
                            AndAlso (0 < o_短期入所療養介護_医療施設等_Rows.Length)) Then
                    result = (result + Me._短期入所療養介護_医療施設等_TableAdapter.Update(o_短期入所療養介護_医療施設等_Rows))
                    allAddedRows.AddRange(o_短期入所療養介護_医療施設等_Rows)
                End If
            End If
            If (Not (Me._介護予防通所介護TableAdapter) Is Nothing) Then
                Dim o_介護予防通所介護Rows() As Global.System.Data.DataRow = dataSet.介護予防通所介護.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (o_介護予防通所介護Rows) Is Nothing)  _
                            AndAlso (0 < o_介護予防通所介護Rows.Length)) Then
                    result = (result + Me._介護予防通所介護TableAdapter.Update(o_介護予防通所介護Rows))
                    allAddedRows.AddRange(o_介護予防通所介護Rows)
                End If
            End If
            If (Not (Me._介護予防通所リハビリテーションTableAdapter) Is Nothing) Then
                Dim o_介護予防通所リハビリテーションRows() As Global.System.Data.DataRow = dataSet.介護予防通所リハビリテーション.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (o_介護予防通所リハビリテーションRows) Is Nothing)  _
                            AndAlso (0 < o_介護予防通所リハビリテーションRows.Length)) Then
                    result = (result + Me._介護予防通所リハビリテーションTableAdapter.Update(o_介護予防通所リハビリテーションRows))
                    allAddedRows.AddRange(o_介護予防通所リハビリテーションRows)
                End If
            End If
            If (Not (Me._介護予防短期入所療養介護_老健_TableAdapter) Is Nothing) Then
                Dim o_介護予防短期入所療養介護_老健_Rows() As Global.System.Data.DataRow = dataSet._介護予防短期入所療養介護_老健_.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (o_介護予防短期入所療養介護_老健_Rows) Is Nothing)  _
                            AndAlso (0 < o_介護予防短期入所療養介護_老健_Rows.Length)) Then
                    result = (result + Me._介護予防短期入所療養介護_老健_TableAdapter.Update(o_介護予防短期入所療養介護_老健_Rows))
                    allAddedRows.AddRange(o_介護予防短期入所療養介護_老健_Rows)
                End If
            End If
            If (Not (Me._介護予防特定施設入居者生活介護TableAdapter) Is Nothing) Then
                Dim o_介護予防特定施設入居者生活介護Rows() As Global.System.Data.DataRow = dataSet.介護予防特定施設入居者生活介護.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (o_介護予防特定施設入居者生活介護Rows) Is Nothing)  _
                            AndAlso (0 < o_介護予防特定施設入居者生活介護Rows.Length)) Then
                    result = (result + Me._介護予防特定施設入居者生活介護TableAdapter.Update(o_介護予防特定施設入居者生活介護Rows))
                    allAddedRows.AddRange(o_介護予防特定施設入居者生活介護Rows)
                End If
            End If
            If (Not (Me._介護予防認知症対応型通所介護TableAdapter) Is Nothing) Then
                Dim o_介護予防認知症対応型通所介護Rows() As Global.System.Data.DataRow = dataSet.介護予防認知症対応型通所介護.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (o_介護予防認知症対応型通所介護Rows) Is Nothing)  _
                            AndAlso (0 < o_介護予防認知症対応型通所介護Rows.Length)) Then
                    result = (result + Me._介護予防認知症対応型通所介護TableAdapter.Update(o_介護予防認知症対応型通所介護Rows))
                    allAddedRows.AddRange(o_介護予防認知症対応型通所介護Rows)
                End If
            End If
            If (Not (Me._介護予防認知症対応型共同生活介護_短期利用以外_TableAdapter) Is Nothing) Then
                Dim o_介護予防認知症対応型共同生活介護_短期利用以外_Rows() As Global.System.Data.DataRow = dataSet._介護予防認知症対応型共同生活介護_短期利用以外_.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (o_介護予防認知症対応型共同生活介護_短期利用以外_Rows) Is Nothing)  _
                            AndAlso (0 < o_介護予防認知症対応型共同生活介護_短期利用以外_Rows.Length)) Then
                    result = (result + Me._介護予防認知症対応型共同生活介護_短期利用以外_TableAdapter.Update(o_介護予防認知症対応型共同生活介護_短期利用以外_Rows))
                    allAddedRows.AddRange(o_介護予防認知症対応型共同生活介護_短期利用以外_Rows)
                End If
            End If
            If (Not (Me._介護予防認知症対応型共同生活介護_短期利用_TableAdapter) Is Nothing) Then
                Dim o_介護予防認知症対応型共同生活介護_短期利用_Rows() As Global.System.Data.DataRow = dataSet._介護予防認知症対応型共同生活介護_短期利用_.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (o_介護予防認知症対応型共同生活介護_短期利用_Rows) Is Nothing)  _
                            AndAlso (0 < o_介護予防認知症対応型共同生活介護_短期利用_Rows.Length)) Then
                    result = (result + Me._介護予防認知症対応型共同生活介護_短期利用_TableAdapter.Update(o_介護予防認知症対応型共同生活介護_短期利用_Rows))
                    allAddedRows.AddRange(o_介護予防認知症対応型共同生活介護_短期利用_Rows)
                End If
            End If
            If (Not (Me._介護予防小規模多機能型居宅介護_短期利用_TableAdapter) Is Nothing) Then
                Dim o_介護予防小規模多機能型居宅介護_短期利用_Rows() As Global.System.Data.DataRow = dataSet._介護予防小規模多機能型居宅介護_短期利用_.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (o_介護予防小規模多機能型居宅介護_短期利用_Rows) Is Nothing)  _
                            AndAlso (0 < o_介護予防小規模多機能型居宅介護_短期利用_Rows.Length)) Then
                    result = (result + Me._介護予防小規模多機能型居宅介護_短期利用_TableAdapter.Update(o_介護予防小規模多機能型居宅介護_短期利用_Rows))
                    allAddedRows.AddRange(o_介護予防小規模多機能型居宅介護_短期利用_Rows)
                End If
            End If
            If (Not (Me._介護予防支援TableAdapter) Is Nothing) Then
                Dim o_介護予防支援Rows() As Global.System.Data.DataRow = dataSet.介護予防支援.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (o_介護予防支援Rows) Is Nothing)  _
                            AndAlso (0 < o_介護予防支援Rows.Length)) Then
                    result = (result + Me._介護予防支援TableAdapter.Update(o_介護予防支援Rows))
                    allAddedRows.AddRange(o_介護予防支援Rows)
                End If
            End If
            If (Not (Me._介護予防居宅療養管理指導TableAdapter) Is Nothing) Then
                Dim o_介護予防居宅療養管理指導Rows() As Global.System.Data.DataRow = dataSet.介護予防居宅療養管理指導.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (o_介護予防居宅療養管理指導Rows) Is Nothing)  _
                            AndAlso (0 < o_介護予防居宅療養管理指導Rows.Length)) Then
                    result = (result + Me._介護予防居宅療養管理指導TableAdapter.Update(o_介護予防居宅療養管理指導Rows))
                    allAddedRows.AddRange(o_介護予防居宅療養管理指導Rows)
                End If
            End If
            If (Not (Me._介護予防小規模多機能型居宅介護_短期利用以外_TableAdapter) Is Nothing) Then
                Dim o_介護予防小規模多機能型居宅介護_短期利用以外_Rows() As Global.System.Data.DataRow = dataSet._介護予防小規模多機能型居宅介護_短期利用以外_.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (o_介護予防小規模多機能型居宅介護_短期利用以外_Rows) Is Nothing)  _
                            AndAlso (0 < o_介護予防小規模多機能型居宅介護_短期利用以外_Rows.Length)) Then
                    result = (result + Me._介護予防小規模多機能型居宅介護_短期利用以外_TableAdapter.Update(o_介護予防小規模多機能型居宅介護_短期利用以外_Rows))
                    allAddedRows.AddRange(o_介護予防小規模多機能型居宅介護_短期利用以外_Rows)
                End If
            End If
            If (Not (Me._介護予防短期入所療養介護_医療施設等_TableAdapter) Is Nothing) Then
                Dim o_介護予防短期入所療養介護_医療施設等_Rows() As Global.System.Data.DataRow = dataSet._介護予防短期入所療養介護_医療施設等_.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (o_介護予防短期入所療養介護_医療施設等_Rows) Is Nothing)  _
                            AndAlso (0 < o_介護予防短期入所療養介護_医療施設等_Rows.Length)) Then
                    result = (result + Me._介護予防短期入所療養介護_医療施設等_TableAdapter.Update(o_介護予防短期入所療養介護_医療施設等_Rows))
                    allAddedRows.AddRange(o_介護予防短期入所療養介護_医療施設等_Rows)
                End If
            End If
            If (Not (Me._介護予防短期入所生活介護_2_TableAdapter) Is Nothing) Then
                Dim o_介護予防短期入所生活介護_2_Rows() As Global.System.Data.DataRow = dataSet._介護予防短期入所生活介護_2_.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (o_介護予防短期入所生活介護_2_Rows) Is Nothing)  _
                            AndAlso (0 < o_介護予防短期入所生活介護_2_Rows.Length)) Then
                    result = (result + Me._介護予防短期入所生活介護_2_TableAdapter.Update(o_介護予防短期入所生活介護_2_Rows))
                    allAddedRows.AddRange(o_介護予防短期入所生活介護_2_Rows)
                End If
            End If
            If (Not (Me._介護予防短期入所生活介護_1_TableAdapter) Is Nothing) Then
                Dim o_介護予防短期入所生活介護_1_Rows() As Global.System.Data.DataRow = dataSet._介護予防短期入所生活介護_1_.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (o_介護予防短期入所生活介護_1_Rows) Is Nothing)  _
                            AndAlso (0 < o_介護予防短期入所生活介護_1_Rows.Length)) Then
                    result = (result + Me._介護予防短期入所生活介護_1_TableAdapter.Update(o_介護予防短期入所生活介護_1_Rows))
                    allAddedRows.AddRange(o_介護予防短期入所生活介護_1_Rows)
                End If
            End If
            If (Not (Me._介護予防福祉用具貸与TableAdapter) Is Nothing) Then
                Dim o_介護予防福祉用具貸与Rows() As Global.System.Data.DataRow = dataSet.介護予防福祉用具貸与.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (o_介護予防福祉用具貸与Rows) Is Nothing)  _
                            AndAlso (0 < o_介護予防福祉用具貸与Rows.Length)) Then
                    result = (result + Me._介護予防福祉用具貸与TableAdapter.Update(o_介護予防福祉用具貸与Rows))
                    allAddedRows.AddRange(o_介護予防福祉用具貸与Rows)
                End If
            End If
            If (Not (Me._居宅療養管理指導TableAdapter) Is Nothing) Then
                Dim o_居宅療養管理指導Rows() As Global.System.Data.DataRow = dataSet.居宅療養管理指導.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (o_居宅療養管理指導Rows) Is Nothing)  _
                            AndAlso (0 < o_居宅療養管理指導Rows.Length)) Then
                    result = (result + Me._居宅療養管理指導TableAdapter.Update(o_居宅療養管理指導Rows))
                    allAddedRows.AddRange(o_居宅療養管理指導Rows)
                End If
            End If
            If (Not (Me._居宅介護支援TableAdapter) Is Nothing) Then
                Dim o_居宅介護支援Rows() As Global.System.Data.DataRow = dataSet.居宅介護支援.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (o_居宅介護支援Rows) Is Nothing)  _
                            AndAlso (0 < o_居宅介護支援Rows.Length)) Then
                    result = (result + Me._居宅介護支援TableAdapter.Update(o_居宅介護支援Rows))
                    allAddedRows.AddRange(o_居宅介護支援Rows)
                End If
            End If
            If (Not (Me._介護老人療養施設TableAdapter) Is Nothing) Then
                Dim o_介護老人療養施設Rows() As Global.System.Data.DataRow = dataSet.介護老人療養施設.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (o_介護老人療養施設Rows) Is Nothing)  _
                            AndAlso (0 < o_介護老人療養施設Rows.Length)) Then
                    result = (result + Me._介護老人療養施設TableAdapter.Update(o_介護老人療養施設Rows))
                    allAddedRows.AddRange(o_介護老人療養施設Rows)
                End If
            End If
            If (Not (Me._小規模多機能型居宅介護_短期利用_TableAdapter) Is Nothing) Then
                Dim o_小規模多機能型居宅介護_短期利用_Rows() As Global.System.Data.DataRow = dataSet._小規模多機能型居宅介護_短期利用_.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (o_小規模多機能型居宅介護_短期利用_Rows) Is Nothing)  _
                            AndAlso (0 < o_小規模多機能型居宅介護_短期利用_Rows.Length)) Then
                    result = (result + Me._小規模多機能型居宅介護_短期利用_TableAdapter.Update(o_小規模多機能型居宅介護_短期利用_Rows))
                    allAddedRows.AddRange(o_小規模多機能型居宅介護_短期利用_Rows)
                End If
            End If
            If (Not (Me._短期入所生活介護_2_TableAdapter) Is Nothing) Then
                Dim o_短期入所生活介護_2_Rows() As Global.System.Data.DataRow = dataSet._短期入所生活介護_2_.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (o_短期入所生活介護_2_Rows) Is Nothing)  _
                            AndAlso (0 < o_短期入所生活介護_2_Rows.Length)) Then
                    result = (result + Me._短期入所生活介護_2_TableAdapter.Update(o_短期入所生活介護_2_Rows))
                    allAddedRows.AddRange(o_短期入所生活介護_2_Rows)
                End If
            End If
            If (Not (Me._短期入所生活介護_1_TableAdapter) Is Nothing) Then
                Dim o_短期入所生活介護_1_Rows() As Global.System.Data.DataRow = dataSet._短期入所生活介護_1_.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (o_短期入所生活介護_1_Rows) Is Nothing)  _
                            AndAlso (0 < o_短期入所生活介護_1_Rows.Length)) Then
                    result = (result + Me._短期入所生活介護_1_TableAdapter.Update(o_短期入所生活介護_1_Rows))
                    allAddedRows.AddRange(o_短期入所生活介護_1_Rows)
                End If
            End If
            If (Not (Me._小規模多機能型居宅介護_短期利用以外_TableAdapter) Is Nothing) Then
                Dim o_小規模多機能型居宅介護_短期利用以外_Rows() As Global.System.Data.DataRow = dataSet._小規模多機能型居宅介護_短期利用以外_.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (o_小規模多機能型居宅介護_短期利用以外_Rows) Is Nothing)  _
                            AndAlso (0 < o_小規模多機能型居宅介護_短期利用以外_Rows.Length)) Then
                    result = (result + Me._小規模多機能型居宅介護_短期利用以外_TableAdapter.Update(o_小規模多機能型居宅介護_短期利用以外_Rows))
                    allAddedRows.AddRange(o_小規模多機能型居宅介護_短期利用以外_Rows)
                End If
            End If
            If (Not (Me._介護予防訪問看護TableAdapter) Is Nothing) Then
                Dim o_介護予防訪問看護Rows() As Global.System.Data.DataRow = dataSet.介護予防訪問看護.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (o_介護予防訪問看護Rows) Is Nothing)  _
                            AndAlso (0 < o_介護予防訪問看護Rows.Length)) Then
                    result = (result + Me._介護予防訪問看護TableAdapter.Update(o_介護予防訪問看護Rows))
                    allAddedRows.AddRange(o_介護予防訪問看護Rows)
                End If
            End If
            If (Not (Me._介護予防訪問介護TableAdapter) Is Nothing) Then
                Dim o_介護予防訪問介護Rows() As Global.System.Data.DataRow = dataSet.介護予防訪問介護.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (o_介護予防訪問介護Rows) Is Nothing)  _
                            AndAlso (0 < o_介護予防訪問介護Rows.Length)) Then
                    result = (result + Me._介護予防訪問介護TableAdapter.Update(o_介護予防訪問介護Rows))
                    allAddedRows.AddRange(o_介護予防訪問介護Rows)
                End If
            End If
            If (Not (Me._介護予防訪問リハビリテーションTableAdapter) Is Nothing) Then
                Dim o_介護予防訪問リハビリテーションRows() As Global.System.Data.DataRow = dataSet.介護予防訪問リハビリテーション.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (o_介護予防訪問リハビリテーションRows) Is Nothing)  _
                            AndAlso (0 < o_介護予防訪問リハビリテーションRows.Length)) Then
                    result = (result + Me._介護予防訪問リハビリテーションTableAdapter.Update(o_介護予防訪問リハビリテーションRows))
                    allAddedRows.AddRange(o_介護予防訪問リハビリテーションRows)
                End If
            End If
            If (Not (Me._介護予防訪問入浴介護TableAdapter) Is Nothing) Then
                Dim o_介護予防訪問入浴介護Rows() As Global.System.Data.DataRow = dataSet.介護予防訪問入浴介護.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (o_介護予防訪問入浴介護Rows) Is Nothing)  _
                            AndAlso (0 < o_介護予防訪問入浴介護Rows.Length)) Then
                    result = (result + Me._介護予防訪問入浴介護TableAdapter.Update(o_介護予防訪問入浴介護Rows))
                    allAddedRows.AddRange(o_介護予防訪問入浴介護Rows)
                End If
            End If
            If (Not (Me._介護老人保健施設TableAdapter) Is Nothing) Then
                Dim o_介護老人保健施設Rows() As Global.System.Data.DataRow = dataSet.介護老人保健施設.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (o_介護老人保健施設Rows) Is Nothing)  _
                            AndAlso (0 < o_介護老人保健施設Rows.Length)) Then
                    result = (result + Me._介護老人保健施設TableAdapter.Update(o_介護老人保健施設Rows))
                    allAddedRows.AddRange(o_介護老人保健施設Rows)
                End If
            End If
            If (Not (Me._介護老人福祉施設_2_TableAdapter) Is Nothing) Then
                Dim o_介護老人福祉施設_2_Rows() As Global.System.Data.DataRow = dataSet._介護老人福祉施設_2_.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (o_介護老人福祉施設_2_Rows) Is Nothing)  _
                            AndAlso (0 < o_介護老人福祉施設_2_Rows.Length)) Then
                    result = (result + Me._介護老人福祉施設_2_TableAdapter.Update(o_介護老人福祉施設_2_Rows))
                    allAddedRows.AddRange(o_介護老人福祉施設_2_Rows)
                End If
            End If
            If (Not (Me._介護老人福祉施設_1_TableAdapter) Is Nothing) Then
                Dim o_介護老人福祉施設_1_Rows() As Global.System.Data.DataRow = dataSet._介護老人福祉施設_1_.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (o_介護老人福祉施設_1_Rows) Is Nothing)  _
                            AndAlso (0 < o_介護老人福祉施設_1_Rows.Length)) Then
                    result = (result + Me._介護老人福祉施設_1_TableAdapter.Update(o_介護老人福祉施設_1_Rows))
                    allAddedRows.AddRange(o_介護老人福祉施設_1_Rows)
                End If
            End If
            Return result
        End Function
    End Class
End Namespace
