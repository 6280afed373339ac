Option Strict Off
Option Explicit On

Namespace 介護給付費単位数等サービスコード_H27FYRevDataSetTableAdapters
    
    Partial Public Class TableAdapterManager
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overridable Function UpdateAll(ByVal dataSet As 介護給付費単位数等サービスコード_H27FYRevDataSet) As Integer
            If (dataSet Is Nothing) Then
                Throw New Global.System.ArgumentNullException("dataSet")
            End If
            If (dataSet.HasChanges = false) Then
                Return 0
            End If
            If ((Not (Me._介護予防居宅療養管理指導TableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._介護予防居宅療養管理指導TableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("TableAdapterManager で管理されるすべての TableAdapter は同一の接続文字列を使用する必要があります。")
            End If
            If ((Not (Me._介護予防支援TableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._介護予防支援TableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("TableAdapterManager で管理されるすべての TableAdapter は同一の接続文字列を使用する必要があります。")
            End If
            If ((Not (Me._介護予防小規模多機能型居宅介護_短期利用_TableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._介護予防小規模多機能型居宅介護_短期利用_TableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("TableAdapterManager で管理されるすべての TableAdapter は同一の接続文字列を使用する必要があります。")
            End If
            If ((Not (Me._介護予防小規模多機能型居宅介護_短期利用以外_TableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._介護予防小規模多機能型居宅介護_短期利用以外_TableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("TableAdapterManager で管理されるすべての TableAdapter は同一の接続文字列を使用する必要があります。")
            End If
            If ((Not (Me._介護予防短期入所生活介護_1_TableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._介護予防短期入所生活介護_1_TableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("TableAdapterManager で管理されるすべての TableAdapter は同一の接続文字列を使用する必要があります。")
            End If
            If ((Not (Me._介護予防短期入所生活介護_2_TableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._介護予防短期入所生活介護_2_TableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("TableAdapterManager で管理されるすべての TableAdapter は同一の接続文字列を使用する必要があります。")
            End If
            If ((Not (Me._介護予防短期入所療養介護_医療施設等_TableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._介護予防短期入所療養介護_医療施設等_TableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("TableAdapterManager で管理されるすべての TableAdapter は同一の接続文字列を使用する必要があります。")
            End If
            If ((Not (Me._介護予防短期入所療養介護_老健_TableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._介護予防短期入所療養介護_老健_TableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("TableAdapterManager で管理されるすべての TableAdapter は同一の接続文字列を使用する必要があります。")
            End If
            If ((Not (Me._介護予防通所リハビリテーションTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._介護予防通所リハビリテーションTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("TableAdapterManager で管理されるすべての TableAdapter は同一の接続文字列を使用する必要があります。")
            End If
            If ((Not (Me._介護予防通所介護TableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._介護予防通所介護TableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("TableAdapterManager で管理されるすべての TableAdapter は同一の接続文字列を使用する必要があります。")
            End If
            If ((Not (Me._介護予防特定施設入居者生活介護TableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._介護予防特定施設入居者生活介護TableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("TableAdapterManager で管理されるすべての TableAdapter は同一の接続文字列を使用する必要があります。")
            End If
            If ((Not (Me._介護予防認知症対応型共同生活介護_短期利用_TableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._介護予防認知症対応型共同生活介護_短期利用_TableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("TableAdapterManager で管理されるすべての TableAdapter は同一の接続文字列を使用する必要があります"& _ 
                        "。")
            End If
            If ((Not (Me._介護予防認知症対応型共同生活介護_短期利用以外_TableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._介護予防認知症対応型共同生活介護_短期利用以外_TableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("TableAdapterManager で管理されるすべての TableAdapter は同一の接続文字列を使用する必要があります"& _ 
                        "。")
            End If
            If ((Not (Me._介護予防認知症対応型通所介護TableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._介護予防認知症対応型通所介護TableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("TableAdapterManager で管理されるすべての TableAdapter は同一の接続文字列を使用する必要があります。")
            End If
            If ((Not (Me._介護予防福祉用具貸与TableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._介護予防福祉用具貸与TableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("TableAdapterManager で管理されるすべての TableAdapter は同一の接続文字列を使用する必要があります。")
            End If
            If ((Not (Me._介護予防訪問リハビリテーションTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._介護予防訪問リハビリテーションTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("TableAdapterManager で管理されるすべての TableAdapter は同一の接続文字列を使用する必要があります。")
            End If
            If ((Not (Me._介護予防訪問介護TableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._介護予防訪問介護TableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("TableAdapterManager で管理されるすべての TableAdapter は同一の接続文字列を使用する必要があります。")
            End If
            If ((Not (Me._介護予防訪問看護TableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._介護予防訪問看護TableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("TableAdapterManager で管理されるすべての TableAdapter は同一の接続文字列を使用する必要があります。")
            End If
            If ((Not (Me._介護予防訪問入浴介護TableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._介護予防訪問入浴介護TableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("TableAdapterManager で管理されるすべての TableAdapter は同一の接続文字列を使用する必要があります。")
            End If
            If ((Not (Me._介護老人福祉施設_1_TableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._介護老人福祉施設_1_TableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("TableAdapterManager で管理されるすべての TableAdapter は同一の接続文字列を使用する必要があります。")
            End If
            If ((Not (Me._介護老人福祉施設_2_TableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._介護老人福祉施設_2_TableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("TableAdapterManager で管理されるすべての TableAdapter は同一の接続文字列を使用する必要があります。")
            End If
            If ((Not (Me._介護老人保健施設TableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._介護老人保健施設TableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("TableAdapterManager で管理されるすべての TableAdapter は同一の接続文字列を使用する必要があります。")
            End If
            If ((Not (Me._介護老人療養施設TableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._介護老人療養施設TableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("TableAdapterManager で管理されるすべての TableAdapter は同一の接続文字列を使用する必要があります。")
            End If
            If ((Not (Me._居宅介護支援TableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._居宅介護支援TableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("TableAdapterManager で管理されるすべての TableAdapter は同一の接続文字列を使用する必要があります。")
            End If
            If ((Not (Me._居宅療養管理指導TableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._居宅療養管理指導TableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("TableAdapterManager で管理されるすべての TableAdapter は同一の接続文字列を使用する必要があります。")
            End If
            If ((Not (Me._小規模多機能型居宅介護_短期利用_TableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._小規模多機能型居宅介護_短期利用_TableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("TableAdapterManager で管理されるすべての TableAdapter は同一の接続文字列を使用する必要があります。")
            End If
            If ((Not (Me._小規模多機能型居宅介護_短期利用以外_TableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._小規模多機能型居宅介護_短期利用以外_TableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("TableAdapterManager で管理されるすべての TableAdapter は同一の接続文字列を使用する必要があります。")
            End If
            If ((Not (Me._短期入所生活介護_1_TableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._短期入所生活介護_1_TableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("TableAdapterManager で管理されるすべての TableAdapter は同一の接続文字列を使用する必要があります。")
            End If
            If ((Not (Me._短期入所生活介護_2_TableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._短期入所生活介護_2_TableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("TableAdapterManager で管理されるすべての TableAdapter は同一の接続文字列を使用する必要があります。")
            End If
            If ((Not (Me._短期入所療養介護_医療施設等_TableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._短期入所療養介護_医療施設等_TableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("TableAdapterManager で管理されるすべての TableAdapter は同一の接続文字列を使用する必要があります。")
            End If
            If ((Not (Me._短期入所療養介護_老健_TableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._短期入所療養介護_老健_TableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("TableAdapterManager で管理されるすべての TableAdapter は同一の接続文字列を使用する必要があります。")
            End If
            If ((Not (Me._地域密着型介護老人福祉施設_1_TableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._地域密着型介護老人福祉施設_1_TableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("TableAdapterManager で管理されるすべての TableAdapter は同一の接続文字列を使用する必要があります。")
            End If
            If ((Not (Me._地域密着型介護老人福祉施設_2_TableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._地域密着型介護老人福祉施設_2_TableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("TableAdapterManager で管理されるすべての TableAdapter は同一の接続文字列を使用する必要があります。")
            End If
            If ((Not (Me._地域密着型通所介護TableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._地域密着型通所介護TableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("TableAdapterManager で管理されるすべての TableAdapter は同一の接続文字列を使用する必要があります。")
            End If
            If ((Not (Me._地域密着型特定施設入居者生活介護_短期利用_TableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._地域密着型特定施設入居者生活介護_短期利用_TableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("TableAdapterManager で管理されるすべての TableAdapter は同一の接続文字列を使用する必要があります"& _ 
                        "。")
            End If
            If ((Not (Me._地域密着型特定施設入居者生活介護_短期利用以外_TableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._地域密着型特定施設入居者生活介護_短期利用以外_TableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("TableAdapterManager で管理されるすべての TableAdapter は同一の接続文字列を使用する必要があります"& _ 
                        "。")
            End If
            If ((Not (Me._通所リハビリテーションTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._通所リハビリテーションTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("TableAdapterManager で管理されるすべての TableAdapter は同一の接続文字列を使用する必要があります。")
            End If
            If ((Not (Me._通所介護_1_TableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._通所介護_1_TableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("TableAdapterManager で管理されるすべての TableAdapter は同一の接続文字列を使用する必要があります。")
            End If
            If ((Not (Me._通所介護_2_TableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._通所介護_2_TableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("TableAdapterManager で管理されるすべての TableAdapter は同一の接続文字列を使用する必要があります。")
            End If
            If ((Not (Me._定期巡回_随時対応型訪問介護TableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._定期巡回_随時対応型訪問介護TableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("TableAdapterManager で管理されるすべての TableAdapter は同一の接続文字列を使用する必要があります。")
            End If
            If ((Not (Me._特定施設入居者生活介護_短期利用_TableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._特定施設入居者生活介護_短期利用_TableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("TableAdapterManager で管理されるすべての TableAdapter は同一の接続文字列を使用する必要があります。")
            End If
            If ((Not (Me._特定施設入居者生活介護_短期利用以外__1_TableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._特定施設入居者生活介護_短期利用以外__1_TableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("TableAdapterManager で管理されるすべての TableAdapter は同一の接続文字列を使用する必要があります。")
            End If
            If ((Not (Me._特定施設入居者生活介護_短期利用以外__2_TableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._特定施設入居者生活介護_短期利用以外__2_TableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("TableAdapterManager で管理されるすべての TableAdapter は同一の接続文字列を使用する必要があります。")
            End If
            If ((Not (Me._特定入所者介護_地域密着型__1_TableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._特定入所者介護_地域密着型__1_TableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("TableAdapterManager で管理されるすべての TableAdapter は同一の接続文字列を使用する必要があります。")
            End If
            If ((Not (Me._特定入所者介護_地域密着型__2_TableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._特定入所者介護_地域密着型__2_TableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("TableAdapterManager で管理されるすべての TableAdapter は同一の接続文字列を使用する必要があります。")
            End If
            If ((Not (Me._特定入所者介護サービスTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._特定入所者介護サービスTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("TableAdapterManager で管理されるすべての TableAdapter は同一の接続文字列を使用する必要があります。")
            End If
            If ((Not (Me._特定入所者介護予防サービス_1_TableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._特定入所者介護予防サービス_1_TableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("TableAdapterManager で管理されるすべての TableAdapter は同一の接続文字列を使用する必要があります。")
            End If
            If ((Not (Me._特定入所者介護予防サービス_2_TableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._特定入所者介護予防サービス_2_TableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("TableAdapterManager で管理されるすべての TableAdapter は同一の接続文字列を使用する必要があります。")
            End If
            If ((Not (Me._認知症対応型共同生活介護_短期利用_TableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._認知症対応型共同生活介護_短期利用_TableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("TableAdapterManager で管理されるすべての TableAdapter は同一の接続文字列を使用する必要があります。")
            End If
            If ((Not (Me._認知症対応型共同生活介護_短期利用以外_TableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._認知症対応型共同生活介護_短期利用以外_TableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("TableAdapterManager で管理されるすべての TableAdapter は同一の接続文字列を使用する必要があります。")
            End If
            If ((Not (Me._認知症対応型通所介護TableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._認知症対応型通所介護TableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("TableAdapterManager で管理されるすべての TableAdapter は同一の接続文字列を使用する必要があります。")
            End If
            If ((Not (Me._福祉用具貸与TableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._福祉用具貸与TableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("TableAdapterManager で管理されるすべての TableAdapter は同一の接続文字列を使用する必要があります。")
            End If
            If ((Not (Me._複合型サービス_短期利用_TableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._複合型サービス_短期利用_TableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("TableAdapterManager で管理されるすべての TableAdapter は同一の接続文字列を使用する必要があります。")
            End If
            If ((Not (Me._複合型サービス_短期利用以外_TableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._複合型サービス_短期利用以外_TableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("TableAdapterManager で管理されるすべての TableAdapter は同一の接続文字列を使用する必要があります。")
            End If
            If ((Not (Me._訪問リハビリテーションTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._訪問リハビリテーションTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("TableAdapterManager で管理されるすべての TableAdapter は同一の接続文字列を使用する必要があります。")
            End If
            If ((Not (Me._訪問介護TableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._訪問介護TableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("TableAdapterManager で管理されるすべての TableAdapter は同一の接続文字列を使用する必要があります。")
            End If
            If ((Not (Me._訪問看護TableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._訪問看護TableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("TableAdapterManager で管理されるすべての TableAdapter は同一の接続文字列を使用する必要があります。")
            End If
            If ((Not (Me._訪問入浴介護TableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._訪問入浴介護TableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("TableAdapterManager で管理されるすべての TableAdapter は同一の接続文字列を使用する必要があります。")
            End If
            If ((Not (Me._夜間対応型訪問介護TableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._夜間対応型訪問介護TableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("TableAdapterManager で管理されるすべての TableAdapter は同一の接続文字列を使用する必要があります。")
            End If
            Dim workConnection As Global.System.Data.IDbConnection = Me.Connection
            If (workConnection Is Nothing) Then
                Throw New Global.System.ApplicationException("TableAdapterManager には接続情報がありません。それぞれの TableAdapterManager TableAda"& _ 
                        "pter プロパティを有効な TableAdapter インスタンスに設定してください。")
            End If
            Dim workConnOpened As Boolean = false
            If ((workConnection.State And Global.System.Data.ConnectionState.Broken)  _
                        = Global.System.Data.ConnectionState.Broken) Then
                workConnection.Close
            End If
            If (workConnection.State = Global.System.Data.ConnectionState.Closed) Then
                workConnection.Open
                workConnOpened = true
            End If
            Dim workTransaction As Global.System.Data.IDbTransaction = workConnection.BeginTransaction
            If (workTransaction Is Nothing) Then
                Throw New Global.System.ApplicationException("トランザクションを開始できません。現在のデータ接続がトランザクションをサポートしていないか、または現在"& _ 
                        "の状態がトランザクションの開始を許可していません。")
            End If
            Dim allChangedRows As Global.System.Collections.Generic.List(Of Global.System.Data.DataRow) = New Global.System.Collections.Generic.List(Of Global.System.Data.DataRow)
            Dim allAddedRows As Global.System.Collections.Generic.List(Of Global.System.Data.DataRow) = New Global.System.Collections.Generic.List(Of Global.System.Data.DataRow)
            Dim adaptersWithAcceptChangesDuringUpdate As Global.System.Collections.Generic.List(Of Global.System.Data.Common.DataAdapter) = New Global.System.Collections.Generic.List(Of Global.System.Data.Common.DataAdapter)
            Dim revertConnections As Global.System.Collections.Generic.Dictionary(Of Object, Global.System.Data.IDbConnection) = New Global.System.Collections.Generic.Dictionary(Of Object, Global.System.Data.IDbConnection)
            Dim result As Integer = 0
            Dim backupDataSet As Global.System.Data.DataSet = Nothing
            If Me.BackupDataSetBeforeUpdate Then
                backupDataSet = New Global.System.Data.DataSet
                backupDataSet.Merge(dataSet)
            End If
            Try 
                '---- Prepare for update -----------
                If (Not (Me._介護予防居宅療養管理指導TableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._介護予防居宅療養管理指導TableAdapter, Me._介護予防居宅療養管理指導TableAdapter.Connection)
                    Me._介護予防居宅療養管理指導TableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._介護予防居宅療養管理指導TableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._介護予防居宅療養管理指導TableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._介護予防居宅療養管理指導TableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._介護予防居宅療養管理指導TableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._介護予防支援TableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._介護予防支援TableAdapter, Me._介護予防支援TableAdapter.Connection)
                    Me._介護予防支援TableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._介護予防支援TableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._介護予防支援TableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._介護予防支援TableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._介護予防支援TableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._介護予防小規模多機能型居宅介護_短期利用_TableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._介護予防小規模多機能型居宅介護_短期利用_TableAdapter, Me._介護予防小規模多機能型居宅介護_短期利用_TableAdapter.Connection)
                    Me._介護予防小規模多機能型居宅介護_短期利用_TableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._介護予防小規模多機能型居宅介護_短期利用_TableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._介護予防小規模多機能型居宅介護_短期利用_TableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._介護予防小規模多機能型居宅介護_短期利用_TableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._介護予防小規模多機能型居宅介護_短期利用_TableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._介護予防小規模多機能型居宅介護_短期利用以外_TableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._介護予防小規模多機能型居宅介護_短期利用以外_TableAdapter, Me._介護予防小規模多機能型居宅介護_短期利用以外_TableAdapter.Connection)
                    Me._介護予防小規模多機能型居宅介護_短期利用以外_TableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._介護予防小規模多機能型居宅介護_短期利用以外_TableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._介護予防小規模多機能型居宅介護_短期利用以外_TableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._介護予防小規模多機能型居宅介護_短期利用以外_TableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._介護予防小規模多機能型居宅介護_短期利用以外_TableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._介護予防短期入所生活介護_1_TableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._介護予防短期入所生活介護_1_TableAdapter, Me._介護予防短期入所生活介護_1_TableAdapter.Connection)
                    Me._介護予防短期入所生活介護_1_TableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._介護予防短期入所生活介護_1_TableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._介護予防短期入所生活介護_1_TableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._介護予防短期入所生活介護_1_TableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._介護予防短期入所生活介護_1_TableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._介護予防短期入所生活介護_2_TableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._介護予防短期入所生活介護_2_TableAdapter, Me._介護予防短期入所生活介護_2_TableAdapter.Connection)
                    Me._介護予防短期入所生活介護_2_TableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._介護予防短期入所生活介護_2_TableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._介護予防短期入所生活介護_2_TableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._介護予防短期入所生活介護_2_TableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._介護予防短期入所生活介護_2_TableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._介護予防短期入所療養介護_医療施設等_TableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._介護予防短期入所療養介護_医療施設等_TableAdapter, Me._介護予防短期入所療養介護_医療施設等_TableAdapter.Connection)
                    Me._介護予防短期入所療養介護_医療施設等_TableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._介護予防短期入所療養介護_医療施設等_TableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._介護予防短期入所療養介護_医療施設等_TableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._介護予防短期入所療養介護_医療施設等_TableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._介護予防短期入所療養介護_医療施設等_TableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._介護予防短期入所療養介護_老健_TableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._介護予防短期入所療養介護_老健_TableAdapter, Me._介護予防短期入所療養介護_老健_TableAdapter.Connection)
                    Me._介護予防短期入所療養介護_老健_TableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._介護予防短期入所療養介護_老健_TableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._介護予防短期入所療養介護_老健_TableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._介護予防短期入所療養介護_老健_TableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._介護予防短期入所療養介護_老健_TableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._介護予防通所リハビリテーションTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._介護予防通所リハビリテーションTableAdapter, Me._介護予防通所リハビリテーションTableAdapter.Connection)
                    Me._介護予防通所リハビリテーションTableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._介護予防通所リハビリテーションTableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._介護予防通所リハビリテーションTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._介護予防通所リハビリテーションTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._介護予防通所リハビリテーションTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._介護予防通所介護TableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._介護予防通所介護TableAdapter, Me._介護予防通所介護TableAdapter.Connection)
                    Me._介護予防通所介護TableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._介護予防通所介護TableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._介護予防通所介護TableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._介護予防通所介護TableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._介護予防通所介護TableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._介護予防特定施設入居者生活介護TableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._介護予防特定施設入居者生活介護TableAdapter, Me._介護予防特定施設入居者生活介護TableAdapter.Connection)
                    Me._介護予防特定施設入居者生活介護TableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._介護予防特定施設入居者生活介護TableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._介護予防特定施設入居者生活介護TableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._介護予防特定施設入居者生活介護TableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._介護予防特定施設入居者生活介護TableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._介護予防認知症対応型共同生活介護_短期利用_TableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._介護予防認知症対応型共同生活介護_短期利用_TableAdapter, Me._介護予防認知症対応型共同生活介護_短期利用_TableAdapter.Connection)
                    Me._介護予防認知症対応型共同生活介護_短期利用_TableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._介護予防認知症対応型共同生活介護_短期利用_TableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._介護予防認知症対応型共同生活介護_短期利用_TableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._介護予防認知症対応型共同生活介護_短期利用_TableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._介護予防認知症対応型共同生活介護_短期利用_TableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._介護予防認知症対応型共同生活介護_短期利用以外_TableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._介護予防認知症対応型共同生活介護_短期利用以外_TableAdapter, Me._介護予防認知症対応型共同生活介護_短期利用以外_TableAdapter.Connection)
                    Me._介護予防認知症対応型共同生活介護_短期利用以外_TableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._介護予防認知症対応型共同生活介護_短期利用以外_TableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._介護予防認知症対応型共同生活介護_短期利用以外_TableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._介護予防認知症対応型共同生活介護_短期利用以外_TableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._介護予防認知症対応型共同生活介護_短期利用以外_TableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._介護予防認知症対応型通所介護TableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._介護予防認知症対応型通所介護TableAdapter, Me._介護予防認知症対応型通所介護TableAdapter.Connection)
                    Me._介護予防認知症対応型通所介護TableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._介護予防認知症対応型通所介護TableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._介護予防認知症対応型通所介護TableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._介護予防認知症対応型通所介護TableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._介護予防認知症対応型通所介護TableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._介護予防福祉用具貸与TableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._介護予防福祉用具貸与TableAdapter, Me._介護予防福祉用具貸与TableAdapter.Connection)
                    Me._介護予防福祉用具貸与TableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._介護予防福祉用具貸与TableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._介護予防福祉用具貸与TableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._介護予防福祉用具貸与TableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._介護予防福祉用具貸与TableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._介護予防訪問リハビリテーションTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._介護予防訪問リハビリテーションTableAdapter, Me._介護予防訪問リハビリテーションTableAdapter.Connection)
                    Me._介護予防訪問リハビリテーションTableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._介護予防訪問リハビリテーションTableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._介護予防訪問リハビリテーションTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._介護予防訪問リハビリテーションTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._介護予防訪問リハビリテーションTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._介護予防訪問介護TableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._介護予防訪問介護TableAdapter, Me._介護予防訪問介護TableAdapter.Connection)
                    Me._介護予防訪問介護TableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._介護予防訪問介護TableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._介護予防訪問介護TableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._介護予防訪問介護TableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._介護予防訪問介護TableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._介護予防訪問看護TableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._介護予防訪問看護TableAdapter, Me._介護予防訪問看護TableAdapter.Connection)
                    Me._介護予防訪問看護TableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._介護予防訪問看護TableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._介護予防訪問看護TableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._介護予防訪問看護TableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._介護予防訪問看護TableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._介護予防訪問入浴介護TableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._介護予防訪問入浴介護TableAdapter, Me._介護予防訪問入浴介護TableAdapter.Connection)
                    Me._介護予防訪問入浴介護TableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._介護予防訪問入浴介護TableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._介護予防訪問入浴介護TableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._介護予防訪問入浴介護TableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._介護予防訪問入浴介護TableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._介護老人福祉施設_1_TableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._介護老人福祉施設_1_TableAdapter, Me._介護老人福祉施設_1_TableAdapter.Connection)
                    Me._介護老人福祉施設_1_TableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._介護老人福祉施設_1_TableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._介護老人福祉施設_1_TableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._介護老人福祉施設_1_TableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._介護老人福祉施設_1_TableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._介護老人福祉施設_2_TableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._介護老人福祉施設_2_TableAdapter, Me._介護老人福祉施設_2_TableAdapter.Connection)
                    Me._介護老人福祉施設_2_TableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._介護老人福祉施設_2_TableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._介護老人福祉施設_2_TableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._介護老人福祉施設_2_TableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._介護老人福祉施設_2_TableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._介護老人保健施設TableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._介護老人保健施設TableAdapter, Me._介護老人保健施設TableAdapter.Connection)
                    Me._介護老人保健施設TableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._介護老人保健施設TableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._介護老人保健施設TableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._介護老人保健施設TableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._介護老人保健施設TableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._介護老人療養施設TableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._介護老人療養施設TableAdapter, Me._介護老人療養施設TableAdapter.Connection)
                    Me._介護老人療養施設TableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._介護老人療養施設TableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._介護老人療養施設TableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._介護老人療養施設TableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._介護老人療養施設TableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._居宅介護支援TableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._居宅介護支援TableAdapter, Me._居宅介護支援TableAdapter.Connection)
                    Me._居宅介護支援TableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._居宅介護支援TableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._居宅介護支援TableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._居宅介護支援TableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._居宅介護支援TableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._居宅療養管理指導TableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._居宅療養管理指導TableAdapter, Me._居宅療養管理指導TableAdapter.Connection)
                    Me._居宅療養管理指導TableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._居宅療養管理指導TableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._居宅療養管理指導TableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._居宅療養管理指導TableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._居宅療養管理指導TableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._小規模多機能型居宅介護_短期利用_TableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._小規模多機能型居宅介護_短期利用_TableAdapter, Me._小規模多機能型居宅介護_短期利用_TableAdapter.Connection)
                    Me._小規模多機能型居宅介護_短期利用_TableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._小規模多機能型居宅介護_短期利用_TableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._小規模多機能型居宅介護_短期利用_TableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._小規模多機能型居宅介護_短期利用_TableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._小規模多機能型居宅介護_短期利用_TableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._小規模多機能型居宅介護_短期利用以外_TableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._小規模多機能型居宅介護_短期利用以外_TableAdapter, Me._小規模多機能型居宅介護_短期利用以外_TableAdapter.Connection)
                    Me._小規模多機能型居宅介護_短期利用以外_TableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._小規模多機能型居宅介護_短期利用以外_TableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._小規模多機能型居宅介護_短期利用以外_TableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._小規模多機能型居宅介護_短期利用以外_TableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._小規模多機能型居宅介護_短期利用以外_TableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._短期入所生活介護_1_TableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._短期入所生活介護_1_TableAdapter, Me._短期入所生活介護_1_TableAdapter.Connection)
                    Me._短期入所生活介護_1_TableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._短期入所生活介護_1_TableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._短期入所生活介護_1_TableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._短期入所生活介護_1_TableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._短期入所生活介護_1_TableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._短期入所生活介護_2_TableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._短期入所生活介護_2_TableAdapter, Me._短期入所生活介護_2_TableAdapter.Connection)
                    Me._短期入所生活介護_2_TableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._短期入所生活介護_2_TableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._短期入所生活介護_2_TableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._短期入所生活介護_2_TableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._短期入所生活介護_2_TableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._短期入所療養介護_医療施設等_TableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._短期入所療養介護_医療施設等_TableAdapter, Me._短期入所療養介護_医療施設等_TableAdapter.Connection)
                    Me._短期入所療養介護_医療施設等_TableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._短期入所療養介護_医療施設等_TableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._短期入所療養介護_医療施設等_TableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._短期入所療養介護_医療施設等_TableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._短期入所療養介護_医療施設等_TableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._短期入所療養介護_老健_TableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._短期入所療養介護_老健_TableAdapter, Me._短期入所療養介護_老健_TableAdapter.Connection)
                    Me._短期入所療養介護_老健_TableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._短期入所療養介護_老健_TableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._短期入所療養介護_老健_TableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._短期入所療養介護_老健_TableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._短期入所療養介護_老健_TableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._地域密着型介護老人福祉施設_1_TableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._地域密着型介護老人福祉施設_1_TableAdapter, Me._地域密着型介護老人福祉施設_1_TableAdapter.Connection)
                    Me._地域密着型介護老人福祉施設_1_TableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._地域密着型介護老人福祉施設_1_TableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._地域密着型介護老人福祉施設_1_TableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._地域密着型介護老人福祉施設_1_TableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._地域密着型介護老人福祉施設_1_TableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._地域密着型介護老人福祉施設_2_TableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._地域密着型介護老人福祉施設_2_TableAdapter, Me._地域密着型介護老人福祉施設_2_TableAdapter.Connection)
                    Me._地域密着型介護老人福祉施設_2_TableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._地域密着型介護老人福祉施設_2_TableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._地域密着型介護老人福祉施設_2_TableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._地域密着型介護老人福祉施設_2_TableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._地域密着型介護老人福祉施設_2_TableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._地域密着型通所介護TableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._地域密着型通所介護TableAdapter, Me._地域密着型通所介護TableAdapter.Connection)
                    Me._地域密着型通所介護TableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._地域密着型通所介護TableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._地域密着型通所介護TableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._地域密着型通所介護TableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._地域密着型通所介護TableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._地域密着型特定施設入居者生活介護_短期利用_TableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._地域密着型特定施設入居者生活介護_短期利用_TableAdapter, Me._地域密着型特定施設入居者生活介護_短期利用_TableAdapter.Connection)
                    Me._地域密着型特定施設入居者生活介護_短期利用_TableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._地域密着型特定施設入居者生活介護_短期利用_TableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._地域密着型特定施設入居者生活介護_短期利用_TableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._地域密着型特定施設入居者生活介護_短期利用_TableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._地域密着型特定施設入居者生活介護_短期利用_TableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._地域密着型特定施設入居者生活介護_短期利用以外_TableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._地域密着型特定施設入居者生活介護_短期利用以外_TableAdapter, Me._地域密着型特定施設入居者生活介護_短期利用以外_TableAdapter.Connection)
                    Me._地域密着型特定施設入居者生活介護_短期利用以外_TableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._地域密着型特定施設入居者生活介護_短期利用以外_TableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._地域密着型特定施設入居者生活介護_短期利用以外_TableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._地域密着型特定施設入居者生活介護_短期利用以外_TableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._地域密着型特定施設入居者生活介護_短期利用以外_TableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._通所リハビリテーションTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._通所リハビリテーションTableAdapter, Me._通所リハビリテーションTableAdapter.Connection)
                    Me._通所リハビリテーションTableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._通所リハビリテーションTableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._通所リハビリテーションTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._通所リハビリテーションTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._通所リハビリテーションTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._通所介護_1_TableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._通所介護_1_TableAdapter, Me._通所介護_1_TableAdapter.Connection)
                    Me._通所介護_1_TableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._通所介護_1_TableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._通所介護_1_TableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._通所介護_1_TableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._通所介護_1_TableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._通所介護_2_TableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._通所介護_2_TableAdapter, Me._通所介護_2_TableAdapter.Connection)
                    Me._通所介護_2_TableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._通所介護_2_TableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._通所介護_2_TableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._通所介護_2_TableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._通所介護_2_TableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._定期巡回_随時対応型訪問介護TableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._定期巡回_随時対応型訪問介護TableAdapter, Me._定期巡回_随時対応型訪問介護TableAdapter.Connection)
                    Me._定期巡回_随時対応型訪問介護TableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._定期巡回_随時対応型訪問介護TableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._定期巡回_随時対応型訪問介護TableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._定期巡回_随時対応型訪問介護TableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._定期巡回_随時対応型訪問介護TableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._特定施設入居者生活介護_短期利用_TableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._特定施設入居者生活介護_短期利用_TableAdapter, Me._特定施設入居者生活介護_短期利用_TableAdapter.Connection)
                    Me._特定施設入居者生活介護_短期利用_TableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._特定施設入居者生活介護_短期利用_TableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._特定施設入居者生活介護_短期利用_TableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._特定施設入居者生活介護_短期利用_TableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._特定施設入居者生活介護_短期利用_TableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._特定施設入居者生活介護_短期利用以外__1_TableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._特定施設入居者生活介護_短期利用以外__1_TableAdapter, Me._特定施設入居者生活介護_短期利用以外__1_TableAdapter.Connection)
                    Me._特定施設入居者生活介護_短期利用以外__1_TableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._特定施設入居者生活介護_短期利用以外__1_TableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._特定施設入居者生活介護_短期利用以外__1_TableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._特定施設入居者生活介護_短期利用以外__1_TableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._特定施設入居者生活介護_短期利用以外__1_TableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._特定施設入居者生活介護_短期利用以外__2_TableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._特定施設入居者生活介護_短期利用以外__2_TableAdapter, Me._特定施設入居者生活介護_短期利用以外__2_TableAdapter.Connection)
                    Me._特定施設入居者生活介護_短期利用以外__2_TableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._特定施設入居者生活介護_短期利用以外__2_TableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._特定施設入居者生活介護_短期利用以外__2_TableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._特定施設入居者生活介護_短期利用以外__2_TableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._特定施設入居者生活介護_短期利用以外__2_TableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._特定入所者介護_地域密着型__1_TableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._特定入所者介護_地域密着型__1_TableAdapter, Me._特定入所者介護_地域密着型__1_TableAdapter.Connection)
                    Me._特定入所者介護_地域密着型__1_TableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._特定入所者介護_地域密着型__1_TableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._特定入所者介護_地域密着型__1_TableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._特定入所者介護_地域密着型__1_TableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._特定入所者介護_地域密着型__1_TableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._特定入所者介護_地域密着型__2_TableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._特定入所者介護_地域密着型__2_TableAdapter, Me._特定入所者介護_地域密着型__2_TableAdapter.Connection)
                    Me._特定入所者介護_地域密着型__2_TableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._特定入所者介護_地域密着型__2_TableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._特定入所者介護_地域密着型__2_TableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._特定入所者介護_地域密着型__2_TableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._特定入所者介護_地域密着型__2_TableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._特定入所者介護サービスTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._特定入所者介護サービスTableAdapter, Me._特定入所者介護サービスTableAdapter.Connection)
                    Me._特定入所者介護サービスTableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._特定入所者介護サービスTableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._特定入所者介護サービスTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._特定入所者介護サービスTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._特定入所者介護サービスTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._特定入所者介護予防サービス_1_TableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._特定入所者介護予防サービス_1_TableAdapter, Me._特定入所者介護予防サービス_1_TableAdapter.Connection)
                    Me._特定入所者介護予防サービス_1_TableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._特定入所者介護予防サービス_1_TableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._特定入所者介護予防サービス_1_TableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._特定入所者介護予防サービス_1_TableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._特定入所者介護予防サービス_1_TableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._特定入所者介護予防サービス_2_TableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._特定入所者介護予防サービス_2_TableAdapter, Me._特定入所者介護予防サービス_2_TableAdapter.Connection)
                    Me._特定入所者介護予防サービス_2_TableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._特定入所者介護予防サービス_2_TableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._特定入所者介護予防サービス_2_TableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._特定入所者介護予防サービス_2_TableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._特定入所者介護予防サービス_2_TableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._認知症対応型共同生活介護_短期利用_TableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._認知症対応型共同生活介護_短期利用_TableAdapter, Me._認知症対応型共同生活介護_短期利用_TableAdapter.Connection)
                    Me._認知症対応型共同生活介護_短期利用_TableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._認知症対応型共同生活介護_短期利用_TableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._認知症対応型共同生活介護_短期利用_TableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._認知症対応型共同生活介護_短期利用_TableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._認知症対応型共同生活介護_短期利用_TableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._認知症対応型共同生活介護_短期利用以外_TableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._認知症対応型共同生活介護_短期利用以外_TableAdapter, Me._認知症対応型共同生活介護_短期利用以外_TableAdapter.Connection)
                    Me._認知症対応型共同生活介護_短期利用以外_TableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._認知症対応型共同生活介護_短期利用以外_TableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._認知症対応型共同生活介護_短期利用以外_TableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._認知症対応型共同生活介護_短期利用以外_TableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._認知症対応型共同生活介護_短期利用以外_TableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._認知症対応型通所介護TableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._認知症対応型通所介護TableAdapter, Me._認知症対応型通所介護TableAdapter.Connection)
                    Me._認知症対応型通所介護TableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._認知症対応型通所介護TableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._認知症対応型通所介護TableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._認知症対応型通所介護TableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._認知症対応型通所介護TableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._福祉用具貸与TableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._福祉用具貸与TableAdapter, Me._福祉用具貸与TableAdapter.Connection)
                    Me._福祉用具貸与TableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._福祉用具貸与TableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._福祉用具貸与TableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._福祉用具貸与TableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._福祉用具貸与TableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._複合型サービス_短期利用_TableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._複合型サービス_短期利用_TableAdapter, Me._複合型サービス_短期利用_TableAdapter.Connection)
                    Me._複合型サービス_短期利用_TableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._複合型サービス_短期利用_TableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._複合型サービス_短期利用_TableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._複合型サービス_短期利用_TableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._複合型サービス_短期利用_TableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._複合型サービス_短期利用以外_TableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._複合型サービス_短期利用以外_TableAdapter, Me._複合型サービス_短期利用以外_TableAdapter.Connection)
                    Me._複合型サービス_短期利用以外_TableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._複合型サービス_短期利用以外_TableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._複合型サービス_短期利用以外_TableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._複合型サービス_短期利用以外_TableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._複合型サービス_短期利用以外_TableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._訪問リハビリテーションTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._訪問リハビリテーションTableAdapter, Me._訪問リハビリテーションTableAdapter.Connection)
                    Me._訪問リハビリテーションTableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._訪問リハビリテーションTableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._訪問リハビリテーションTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._訪問リハビリテーションTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._訪問リハビリテーションTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._訪問介護TableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._訪問介護TableAdapter, Me._訪問介護TableAdapter.Connection)
                    Me._訪問介護TableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._訪問介護TableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._訪問介護TableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._訪問介護TableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._訪問介護TableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._訪問看護TableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._訪問看護TableAdapter, Me._訪問看護TableAdapter.Connection)
                    Me._訪問看護TableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._訪問看護TableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._訪問看護TableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._訪問看護TableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._訪問看護TableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._訪問入浴介護TableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._訪問入浴介護TableAdapter, Me._訪問入浴介護TableAdapter.Connection)
                    Me._訪問入浴介護TableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._訪問入浴介護TableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._訪問入浴介護TableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._訪問入浴介護TableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._訪問入浴介護TableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._夜間対応型訪問介護TableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._夜間対応型訪問介護TableAdapter, Me._夜間対応型訪問介護TableAdapter.Connection)
                    Me._夜間対応型訪問介護TableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._夜間対応型訪問介護TableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._夜間対応型訪問介護TableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._夜間対応型訪問介護TableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._夜間対応型訪問介護TableAdapter.Adapter)
                    End If
                End If
                '---- Perform updates -----------
                If (Me.UpdateOrder = UpdateOrderOption.UpdateInsertDelete) Then
                    result = (result + Me.UpdateUpdatedRows(dataSet, allChangedRows, allAddedRows))
                    result = (result + Me.UpdateInsertedRows(dataSet, allAddedRows))
                Else
                    result = (result + Me.UpdateInsertedRows(dataSet, allAddedRows))
                    result = (result + Me.UpdateUpdatedRows(dataSet, allChangedRows, allAddedRows))
                End If
                result = (result + Me.UpdateDeletedRows(dataSet, allChangedRows))
                '---- Commit updates -----------
                workTransaction.Commit
                If (0 < allAddedRows.Count) Then
                    Dim rows((allAddedRows.Count) - 1) As Global.System.Data.DataRow
                    allAddedRows.CopyTo(rows)
                    Dim i As Integer = 0
                    Do While (i < rows.Length)
                        Dim row As Global.System.Data.DataRow = rows(i)
                        row.AcceptChanges
                        i = (i + 1)
                    Loop
                End If
                If (0 < allChangedRows.Count) Then
                    Dim rows((allChangedRows.Count) - 1) As Global.System.Data.DataRow
                    allChangedRows.CopyTo(rows)
                    Dim i As Integer = 0
                    Do While (i < rows.Length)
                        Dim row As Global.System.Data.DataRow = rows(i)
                        row.AcceptChanges
                        i = (i + 1)
                    Loop
                End If
            Catch ex As Global.System.Exception
                workTransaction.Rollback
                '---- Restore the dataset -----------
                If Me.BackupDataSetBeforeUpdate Then
                    dataSet.Clear
                    dataSet.Merge(backupDataSet)
                Else
                    If (0 < allAddedRows.Count) Then
                        Dim rows((allAddedRows.Count) - 1) As Global.System.Data.DataRow
                        allAddedRows.CopyTo(rows)
                        Dim i As Integer = 0
                        Do While (i < rows.Length)
                            Dim row As Global.System.Data.DataRow = rows(i)
                            row.AcceptChanges
                            row.SetAdded
                            i = (i + 1)
                        Loop
                    End If
                End If
                Throw ex
            Finally
                If workConnOpened Then
                    workConnection.Close
                End If
                If (Not (Me._介護予防居宅療養管理指導TableAdapter) Is Nothing) Then
                    Me._介護予防居宅療養管理指導TableAdapter.Connection = CType(revertConnections(Me._介護予防居宅療養管理指導TableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._介護予防居宅療養管理指導TableAdapter.Transaction = Nothing
                End If
                If (Not (Me._介護予防支援TableAdapter) Is Nothing) Then
                    Me._介護予防支援TableAdapter.Connection = CType(revertConnections(Me._介護予防支援TableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._介護予防支援TableAdapter.Transaction = Nothing
                End If
                If (Not (Me._介護予防小規模多機能型居宅介護_短期利用_TableAdapter) Is Nothing) Then
                    Me._介護予防小規模多機能型居宅介護_短期利用_TableAdapter.Connection = CType(revertConnections(Me._介護予防小規模多機能型居宅介護_短期利用_TableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._介護予防小規模多機能型居宅介護_短期利用_TableAdapter.Transaction = Nothing
                End If
                If (Not (Me._介護予防小規模多機能型居宅介護_短期利用以外_TableAdapter) Is Nothing) Then
                    Me._介護予防小規模多機能型居宅介護_短期利用以外_TableAdapter.Connection = CType(revertConnections(Me._介護予防小規模多機能型居宅介護_短期利用以外_TableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._介護予防小規模多機能型居宅介護_短期利用以外_TableAdapter.Transaction = Nothing
                End If
                If (Not (Me._介護予防短期入所生活介護_1_TableAdapter) Is Nothing) Then
                    Me._介護予防短期入所生活介護_1_TableAdapter.Connection = CType(revertConnections(Me._介護予防短期入所生活介護_1_TableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._介護予防短期入所生活介護_1_TableAdapter.Transaction = Nothing
                End If
                If (Not (Me._介護予防短期入所生活介護_2_TableAdapter) Is Nothing) Then
                    Me._介護予防短期入所生活介護_2_TableAdapter.Connection = CType(revertConnections(Me._介護予防短期入所生活介護_2_TableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._介護予防短期入所生活介護_2_TableAdapter.Transaction = Nothing
                End If
                If (Not (Me._介護予防短期入所療養介護_医療施設等_TableAdapter) Is Nothing) Then
                    Me._介護予防短期入所療養介護_医療施設等_TableAdapter.Connection = CType(revertConnections(Me._介護予防短期入所療養介護_医療施設等_TableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._介護予防短期入所療養介護_医療施設等_TableAdapter.Transaction = Nothing
                End If
                If (Not (Me._介護予防短期入所療養介護_老健_TableAdapter) Is Nothing) Then
                    Me._介護予防短期入所療養介護_老健_TableAdapter.Connection = CType(revertConnections(Me._介護予防短期入所療養介護_老健_TableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._介護予防短期入所療養介護_老健_TableAdapter.Transaction = Nothing
                End If
                If (Not (Me._介護予防通所リハビリテーションTableAdapter) Is Nothing) Then
                    Me._介護予防通所リハビリテーションTableAdapter.Connection = CType(revertConnections(Me._介護予防通所リハビリテーションTableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._介護予防通所リハビリテーションTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._介護予防通所介護TableAdapter) Is Nothing) Then
                    Me._介護予防通所介護TableAdapter.Connection = CType(revertConnections(Me._介護予防通所介護TableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._介護予防通所介護TableAdapter.Transaction = Nothing
                End If
                If (Not (Me._介護予防特定施設入居者生活介護TableAdapter) Is Nothing) Then
                    Me._介護予防特定施設入居者生活介護TableAdapter.Connection = CType(revertConnections(Me._介護予防特定施設入居者生活介護TableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._介護予防特定施設入居者生活介護TableAdapter.Transaction = Nothing
                End If
                If (Not (Me._介護予防認知症対応型共同生活介護_短期利用_TableAdapter) Is Nothing) Then
                    Me._介護予防認知症対応型共同生活介護_短期利用_TableAdapter.Connection = CType(revertConnections(Me._介護予防認知症対応型共同生活介護_短期利用_TableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._介護予防認知症対応型共同生活介護_短期利用_TableAdapter.Transaction = Nothing
                End If
                If (Not (Me._介護予防認知症対応型共同生活介護_短期利用以外_TableAdapter) Is Nothing) Then
                    Me._介護予防認知症対応型共同生活介護_短期利用以外_TableAdapter.Connection = CType(revertConnections(Me._介護予防認知症対応型共同生活介護_短期利用以外_TableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._介護予防認知症対応型共同生活介護_短期利用以外_TableAdapter.Transaction = Nothing
                End If
                If (Not (Me._介護予防認知症対応型通所介護TableAdapter) Is Nothing) Then
                    Me._介護予防認知症対応型通所介護TableAdapter.Connection = CType(revertConnections(Me._介護予防認知症対応型通所介護TableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._介護予防認知症対応型通所介護TableAdapter.Transaction = Nothing
                End If
                If (Not (Me._介護予防福祉用具貸与TableAdapter) Is Nothing) Then
                    Me._介護予防福祉用具貸与TableAdapter.Connection = CType(revertConnections(Me._介護予防福祉用具貸与TableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._介護予防福祉用具貸与TableAdapter.Transaction = Nothing
                End If
                If (Not (Me._介護予防訪問リハビリテーションTableAdapter) Is Nothing) Then
                    Me._介護予防訪問リハビリテーションTableAdapter.Connection = CType(revertConnections(Me._介護予防訪問リハビリテーションTableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._介護予防訪問リハビリテーションTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._介護予防訪問介護TableAdapter) Is Nothing) Then
                    Me._介護予防訪問介護TableAdapter.Connection = CType(revertConnections(Me._介護予防訪問介護TableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._介護予防訪問介護TableAdapter.Transaction = Nothing
                End If
                If (Not (Me._介護予防訪問看護TableAdapter) Is Nothing) Then
                    Me._介護予防訪問看護TableAdapter.Connection = CType(revertConnections(Me._介護予防訪問看護TableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._介護予防訪問看護TableAdapter.Transaction = Nothing
                End If
                If (Not (Me._介護予防訪問入浴介護TableAdapter) Is Nothing) Then
                    Me._介護予防訪問入浴介護TableAdapter.Connection = CType(revertConnections(Me._介護予防訪問入浴介護TableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._介護予防訪問入浴介護TableAdapter.Transaction = Nothing
                End If
                If (Not (Me._介護老人福祉施設_1_TableAdapter) Is Nothing) Then
                    Me._介護老人福祉施設_1_TableAdapter.Connection = CType(revertConnections(Me._介護老人福祉施設_1_TableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._介護老人福祉施設_1_TableAdapter.Transaction = Nothing
                End If
                If (Not (Me._介護老人福祉施設_2_TableAdapter) Is Nothing) Then
                    Me._介護老人福祉施設_2_TableAdapter.Connection = CType(revertConnections(Me._介護老人福祉施設_2_TableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._介護老人福祉施設_2_TableAdapter.Transaction = Nothing
                End If
                If (Not (Me._介護老人保健施設TableAdapter) Is Nothing) Then
                    Me._介護老人保健施設TableAdapter.Connection = CType(revertConnections(Me._介護老人保健施設TableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._介護老人保健施設TableAdapter.Transaction = Nothing
                End If
                If (Not (Me._介護老人療養施設TableAdapter) Is Nothing) Then
                    Me._介護老人療養施設TableAdapter.Connection = CType(revertConnections(Me._介護老人療養施設TableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._介護老人療養施設TableAdapter.Transaction = Nothing
                End If
                If (Not (Me._居宅介護支援TableAdapter) Is Nothing) Then
                    Me._居宅介護支援TableAdapter.Connection = CType(revertConnections(Me._居宅介護支援TableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._居宅介護支援TableAdapter.Transaction = Nothing
                End If
                If (Not (Me._居宅療養管理指導TableAdapter) Is Nothing) Then
                    Me._居宅療養管理指導TableAdapter.Connection = CType(revertConnections(Me._居宅療養管理指導TableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._居宅療養管理指導TableAdapter.Transaction = Nothing
                End If
                If (Not (Me._小規模多機能型居宅介護_短期利用_TableAdapter) Is Nothing) Then
                    Me._小規模多機能型居宅介護_短期利用_TableAdapter.Connection = CType(revertConnections(Me._小規模多機能型居宅介護_短期利用_TableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._小規模多機能型居宅介護_短期利用_TableAdapter.Transaction = Nothing
                End If
                If (Not (Me._小規模多機能型居宅介護_短期利用以外_TableAdapter) Is Nothing) Then
                    Me._小規模多機能型居宅介護_短期利用以外_TableAdapter.Connection = CType(revertConnections(Me._小規模多機能型居宅介護_短期利用以外_TableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._小規模多機能型居宅介護_短期利用以外_TableAdapter.Transaction = Nothing
                End If
                If (Not (Me._短期入所生活介護_1_TableAdapter) Is Nothing) Then
                    Me._短期入所生活介護_1_TableAdapter.Connection = CType(revertConnections(Me._短期入所生活介護_1_TableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._短期入所生活介護_1_TableAdapter.Transaction = Nothing
                End If
                If (Not (Me._短期入所生活介護_2_TableAdapter) Is Nothing) Then
                    Me._短期入所生活介護_2_TableAdapter.Connection = CType(revertConnections(Me._短期入所生活介護_2_TableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._短期入所生活介護_2_TableAdapter.Transaction = Nothing
                End If
                If (Not (Me._短期入所療養介護_医療施設等_TableAdapter) Is Nothing) Then
                    Me._短期入所療養介護_医療施設等_TableAdapter.Connection = CType(revertConnections(Me._短期入所療養介護_医療施設等_TableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._短期入所療養介護_医療施設等_TableAdapter.Transaction = Nothing
                End If
                If (Not (Me._短期入所療養介護_老健_TableAdapter) Is Nothing) Then
                    Me._短期入所療養介護_老健_TableAdapter.Connection = CType(revertConnections(Me._短期入所療養介護_老健_TableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._短期入所療養介護_老健_TableAdapter.Transaction = Nothing
                End If
                If (Not (Me._地域密着型介護老人福祉施設_1_TableAdapter) Is Nothing) Then
                    Me._地域密着型介護老人福祉施設_1_TableAdapter.Connection = CType(revertConnections(Me._地域密着型介護老人福祉施設_1_TableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._地域密着型介護老人福祉施設_1_TableAdapter.Transaction = Nothing
                End If
                If (Not (Me._地域密着型介護老人福祉施設_2_TableAdapter) Is Nothing) Then
                    Me._地域密着型介護老人福祉施設_2_TableAdapter.Connection = CType(revertConnections(Me._地域密着型介護老人福祉施設_2_TableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._地域密着型介護老人福祉施設_2_TableAdapter.Transaction = Nothing
                End If
                If (Not (Me._地域密着型通所介護TableAdapter) Is Nothing) Then
                    Me._地域密着型通所介護TableAdapter.Connection = CType(revertConnections(Me._地域密着型通所介護TableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._地域密着型通所介護TableAdapter.Transaction = Nothing
                End If
                If (Not (Me._地域密着型特定施設入居者生活介護_短期利用_TableAdapter) Is Nothing) Then
                    Me._地域密着型特定施設入居者生活介護_短期利用_TableAdapter.Connection = CType(revertConnections(Me._地域密着型特定施設入居者生活介護_短期利用_TableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._地域密着型特定施設入居者生活介護_短期利用_TableAdapter.Transaction = Nothing
                End If
                If (Not (Me._地域密着型特定施設入居者生活介護_短期利用以外_TableAdapter) Is Nothing) Then
                    Me._地域密着型特定施設入居者生活介護_短期利用以外_TableAdapter.Connection = CType(revertConnections(Me._地域密着型特定施設入居者生活介護_短期利用以外_TableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._地域密着型特定施設入居者生活介護_短期利用以外_TableAdapter.Transaction = Nothing
                End If
                If (Not (Me._通所リハビリテーションTableAdapter) Is Nothing) Then
                    Me._通所リハビリテーションTableAdapter.Connection = CType(revertConnections(Me._通所リハビリテーションTableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._通所リハビリテーションTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._通所介護_1_TableAdapter) Is Nothing) Then
                    Me._通所介護_1_TableAdapter.Connection = CType(revertConnections(Me._通所介護_1_TableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._通所介護_1_TableAdapter.Transaction = Nothing
                End If
                If (Not (Me._通所介護_2_TableAdapter) Is Nothing) Then
                    Me._通所介護_2_TableAdapter.Connection = CType(revertConnections(Me._通所介護_2_TableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._通所介護_2_TableAdapter.Transaction = Nothing
                End If
                If (Not (Me._定期巡回_随時対応型訪問介護TableAdapter) Is Nothing) Then
                    Me._定期巡回_随時対応型訪問介護TableAdapter.Connection = CType(revertConnections(Me._定期巡回_随時対応型訪問介護TableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._定期巡回_随時対応型訪問介護TableAdapter.Transaction = Nothing
                End If
                If (Not (Me._特定施設入居者生活介護_短期利用_TableAdapter) Is Nothing) Then
                    Me._特定施設入居者生活介護_短期利用_TableAdapter.Connection = CType(revertConnections(Me._特定施設入居者生活介護_短期利用_TableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._特定施設入居者生活介護_短期利用_TableAdapter.Transaction = Nothing
                End If
                If (Not (Me._特定施設入居者生活介護_短期利用以外__1_TableAdapter) Is Nothing) Then
                    Me._特定施設入居者生活介護_短期利用以外__1_TableAdapter.Connection = CType(revertConnections(Me._特定施設入居者生活介護_短期利用以外__1_TableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._特定施設入居者生活介護_短期利用以外__1_TableAdapter.Transaction = Nothing
                End If
                If (Not (Me._特定施設入居者生活介護_短期利用以外__2_TableAdapter) Is Nothing) Then
                    Me._特定施設入居者生活介護_短期利用以外__2_TableAdapter.Connection = CType(revertConnections(Me._特定施設入居者生活介護_短期利用以外__2_TableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._特定施設入居者生活介護_短期利用以外__2_TableAdapter.Transaction = Nothing
                End If
                If (Not (Me._特定入所者介護_地域密着型__1_TableAdapter) Is Nothing) Then
                    Me._特定入所者介護_地域密着型__1_TableAdapter.Connection = CType(revertConnections(Me._特定入所者介護_地域密着型__1_TableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._特定入所者介護_地域密着型__1_TableAdapter.Transaction = Nothing
                End If
                If (Not (Me._特定入所者介護_地域密着型__2_TableAdapter) Is Nothing) Then
                    Me._特定入所者介護_地域密着型__2_TableAdapter.Connection = CType(revertConnections(Me._特定入所者介護_地域密着型__2_TableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._特定入所者介護_地域密着型__2_TableAdapter.Transaction = Nothing
                End If
                If (Not (Me._特定入所者介護サービスTableAdapter) Is Nothing) Then
                    Me._特定入所者介護サービスTableAdapter.Connection = CType(revertConnections(Me._特定入所者介護サービスTableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._特定入所者介護サービスTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._特定入所者介護予防サービス_1_TableAdapter) Is Nothing) Then
                    Me._特定入所者介護予防サービス_1_TableAdapter.Connection = CType(revertConnections(Me._特定入所者介護予防サービス_1_TableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._特定入所者介護予防サービス_1_TableAdapter.Transaction = Nothing
                End If
                If (Not (Me._特定入所者介護予防サービス_2_TableAdapter) Is Nothing) Then
                    Me._特定入所者介護予防サービス_2_TableAdapter.Connection = CType(revertConnections(Me._特定入所者介護予防サービス_2_TableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._特定入所者介護予防サービス_2_TableAdapter.Transaction = Nothing
                End If
                If (Not (Me._認知症対応型共同生活介護_短期利用_TableAdapter) Is Nothing) Then
                    Me._認知症対応型共同生活介護_短期利用_TableAdapter.Connection = CType(revertConnections(Me._認知症対応型共同生活介護_短期利用_TableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._認知症対応型共同生活介護_短期利用_TableAdapter.Transaction = Nothing
                End If
                If (Not (Me._認知症対応型共同生活介護_短期利用以外_TableAdapter) Is Nothing) Then
                    Me._認知症対応型共同生活介護_短期利用以外_TableAdapter.Connection = CType(revertConnections(Me._認知症対応型共同生活介護_短期利用以外_TableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._認知症対応型共同生活介護_短期利用以外_TableAdapter.Transaction = Nothing
                End If
                If (Not (Me._認知症対応型通所介護TableAdapter) Is Nothing) Then
                    Me._認知症対応型通所介護TableAdapter.Connection = CType(revertConnections(Me._認知症対応型通所介護TableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._認知症対応型通所介護TableAdapter.Transaction = Nothing
                End If
                If (Not (Me._福祉用具貸与TableAdapter) Is Nothing) Then
                    Me._福祉用具貸与TableAdapter.Connection = CType(revertConnections(Me._福祉用具貸与TableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._福祉用具貸与TableAdapter.Transaction = Nothing
                End If
                If (Not (Me._複合型サービス_短期利用_TableAdapter) Is Nothing) Then
                    Me._複合型サービス_短期利用_TableAdapter.Connection = CType(revertConnections(Me._複合型サービス_短期利用_TableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._複合型サービス_短期利用_TableAdapter.Transaction = Nothing
                End If
                If (Not (Me._複合型サービス_短期利用以外_TableAdapter) Is Nothing) Then
                    Me._複合型サービス_短期利用以外_TableAdapter.Connection = CType(revertConnections(Me._複合型サービス_短期利用以外_TableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._複合型サービス_短期利用以外_TableAdapter.Transaction = Nothing
                End If
                If (Not (Me._訪問リハビリテーションTableAdapter) Is Nothing) Then
                    Me._訪問リハビリテーションTableAdapter.Connection = CType(revertConnections(Me._訪問リハビリテーションTableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._訪問リハビリテーションTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._訪問介護TableAdapter) Is Nothing) Then
                    Me._訪問介護TableAdapter.Connection = CType(revertConnections(Me._訪問介護TableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._訪問介護TableAdapter.Transaction = Nothing
                End If
                If (Not (Me._訪問看護TableAdapter) Is Nothing) Then
                    Me._訪問看護TableAdapter.Connection = CType(revertConnections(Me._訪問看護TableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._訪問看護TableAdapter.Transaction = Nothing
                End If
                If (Not (Me._訪問入浴介護TableAdapter) Is Nothing) Then
                    Me._訪問入浴介護TableAdapter.Connection = CType(revertConnections(Me._訪問入浴介護TableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._訪問入浴介護TableAdapter.Transaction = Nothing
                End If
                If (Not (Me._夜間対応型訪問介護TableAdapter) Is Nothing) Then
                    Me._夜間対応型訪問介護TableAdapter.Connection = CType(revertConnections(Me._夜間対応型訪問介護TableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._夜間対応型訪問介護TableAdapter.Transaction = Nothing
                End If
                If (0 < adaptersWithAcceptChangesDuringUpdate.Count) Then
                    Dim adapters((adaptersWithAcceptChangesDuringUpdate.Count) - 1) As Global.System.Data.Common.DataAdapter
                    adaptersWithAcceptChangesDuringUpdate.CopyTo(adapters)
                    Dim i As Integer = 0
                    Do While (i < adapters.Length)
                        Dim adapter As Global.System.Data.Common.DataAdapter = adapters(i)
                        adapter.AcceptChangesDuringUpdate = true
                        i = (i + 1)
                    Loop
                End If
            End Try
            Return result
        End Function
    End Class
End Namespace
