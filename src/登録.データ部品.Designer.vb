Imports System.Windows.Forms
Imports System.Data.DataTable
Imports System.Data.OleDb
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class 登録
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnサービス受給者郵便番号変換 As System.Windows.Forms.Button
    Friend WithEvents txt受給者郵便番号 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtよみ As System.Windows.Forms.TextBox
    Friend WithEvents txt受給者氏名 As System.Windows.Forms.TextBox
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents txt整理番号 As System.Windows.Forms.TextBox
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    ''' <summary>
    ''' The field has the same name as its type. Inside this class the bare name means the field,
    ''' which is why the type is written with its full namespace. Keep that qualification if the
    ''' field is ever renamed or moved.
    ''' </summary>
    Friend WithEvents わりあてーる体験版_H21FY_DataSet As わりあてーる体験版.わりあてーる体験版_H21FY_DataSet
    Friend WithEvents 事業者登録BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents 事業者登録TableAdapter As わりあてーる体験版.わりあてーる体験版_H21FY_DataSetTableAdapters.事業者登録TableAdapter
    ''' <summary>
    ''' UpdateAll saves every table in the typed DataSet in one call, ordered by the DataSet's
    ''' relations. Saving each table through its own adapter instead means getting that order right
    ''' by hand.
    ''' </summary>
    Friend WithEvents TableAdapterManager As わりあてーる体験版.わりあてーる体験版_H21FY_DataSetTableAdapters.TableAdapterManager
    Friend WithEvents 介護支援事業者TableAdapter As わりあてーる体験版.わりあてーる体験版_H21FY_DataSetTableAdapters.介護支援事業者TableAdapter
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread. Its handler may touch controls directly
    ''' without Invoke, but a slow handler freezes the form while it runs.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents 介護支援事業者BindingSource As System.Windows.Forms.BindingSource
    ''' <summary>
    ''' A grid column takes its value from its DataPropertyName, not from the name of this field.
    ''' Renaming a column in the 介護支援事業者 table breaks the grid even though these field names
    ''' compile.
    ''' </summary>
    Friend WithEvents 整理番号DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 事業所番号DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 事業所名DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 郵便番号DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 住所DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 連絡先DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 担当DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents メールアドレスDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents サービス受給者TableAdapter As わりあてーる体験版.わりあてーる体験版_H21FY_DataSetTableAdapters.サービス受給者TableAdapter
    ''' <summary>
    ''' The navigator's add and delete buttons only change rows in the in-memory DataTable behind
    ''' the bound BindingSource. Nothing reaches the database until a TableAdapter's Update or the
    ''' TableAdapterManager's UpdateAll runs, and closing the form before that loses the changes.
    ''' </summary>
    Friend WithEvents BindingNavigator1 As System.Windows.Forms.BindingNavigator
    Friend WithEvents BindingNavigatorAddNewItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorCountItem As System.Windows.Forms.ToolStripLabel
    Friend WithEvents BindingNavigatorDeleteItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMoveFirstItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMovePreviousItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorPositionItem As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents BindingNavigatorSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorMoveNextItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMoveLastItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents サービス受給者BindingSource As System.Windows.Forms.BindingSource
    ''' <summary>
    ''' Same rule as Timer1: Tick runs on the UI thread and must stay short.
    ''' </summary>
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents サービス実施者BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents サービス実施者TableAdapter As わりあてーる体験版.わりあてーる体験版_H21FY_DataSetTableAdapters.サービス実施者TableAdapter
    ''' <summary>
    ''' HelpProvider only responds to F1 on controls that have been given help through it. With
    ''' HelpNamespace left empty it shows the HelpString text instead of opening a help file.
    ''' </summary>
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents Panel16 As System.Windows.Forms.Panel
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Panel17 As System.Windows.Forms.Panel
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents Panel18 As System.Windows.Forms.Panel
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Panel19 As System.Windows.Forms.Panel
    ''' <summary>
    ''' A ToolTip only shows text that has been set for a specific control. Controls without any
    ''' text show nothing.
    ''' </summary>
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip

    ''' <summary>
    ''' Class-level Dim makes this field Private. It starts as False every time a new 登録 is created,
    ''' and only this class can change it.
    ''' </summary>
    Dim SW As Boolean
    ''' <summary>
    ''' This field is Private and stays Nothing until something assigns it, so any code that reads
    ''' it has to handle Nothing.
    ''' </summary>
    Dim helpFileName As String

End Class
