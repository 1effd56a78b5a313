' Declares the controls of a Windows Forms form together with the state it keeps between events:
' two DataTables, one OleDb connection, and integer and string fields. The control fields are
' declared WithEvents so handlers can attach to them. The constructor runs designer initialization
' before anything else. Dispose releases the component container first, then always passes control
' to the base form.
Imports Microsoft.Reporting.WinForms
Imports Microsoft.VisualBasic.PowerPacks
Imports System.Data.OleDb

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class F_結果入力
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control is declared WithEvents, because a Handles clause in another part of this class
    ''' can only bind to a field declared that way.
    ''' </summary>
    Friend WithEvents 閉じる As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents 大会新ラベル As System.Windows.Forms.Label
    Friend WithEvents 制限突破記録ラベル As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents 参加制限記録ラベル As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents 一泳大会新ラベル As System.Windows.Forms.Label
    Friend WithEvents 途中Lap情報 As System.Windows.Forms.Label
    Friend WithEvents ゴールタイムLap情報 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents 一泳タイムLap情報 As System.Windows.Forms.Label
    Friend WithEvents 組ラベル As System.Windows.Forms.Label
    Friend WithEvents 次組 As System.Windows.Forms.Button
    Friend WithEvents 最終組 As System.Windows.Forms.Button
    Friend WithEvents 前組 As System.Windows.Forms.Button
    Friend WithEvents 最初組 As System.Windows.Forms.Button
    Friend WithEvents リロード As System.Windows.Forms.Button
    Friend WithEvents 組追加 As System.Windows.Forms.Button
    Friend WithEvents 組数字 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ContextMenuStrip2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents コピーCToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 貼り付けPToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 削除DToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ゴールタイム大会新 As System.Windows.Forms.TextBox
    Friend WithEvents 第3泳者 As System.Windows.Forms.TextBox
    Friend WithEvents 第2泳者 As System.Windows.Forms.TextBox
    Friend WithEvents 第1泳者 As System.Windows.Forms.TextBox
    Friend WithEvents 第4泳者 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label

    ''' <summary>
    ''' Table and Table2 are created along with the form instance, so they are never Nothing when
    ''' form code runs, only empty until filled.
    ''' </summary>
    Dim Table As New DataTable()
    Dim Table2 As New DataTable()
    ''' <summary>
    ''' cn is built without a connection string, so a ConnectionString must be set before Open can
    ''' succeed.
    ''' </summary>
    Dim cn As New OleDbConnection
    ''' <summary>
    ''' These fields have no initializer: classno and kumisuu start at 0, and the String fields
    ''' start as Nothing, not as empty strings, until they are assigned.
    ''' </summary>
    Dim classno As Integer
    Dim shumoku As String
    Dim kyori As String
    Dim classname As String
    Dim kumisuu As Integer

    ''' <summary>
    ''' The control fields have no initializer and stay Nothing until assigned, so any code added
    ''' here that touches them belongs after InitializeComponent.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes MyBase.Dispose run even when components.Dispose throws.
        Try
            ' disposing is False on the finalizer path, where managed objects must not be touched,
            ' and components may never have been created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
