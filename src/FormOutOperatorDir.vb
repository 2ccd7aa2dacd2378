' Declares the designer-side half of a Windows Forms form: eight operator text boxes numbered 3 to
' 10, header and footer panels, labels for a message code and name, time, date and form name, and
' a ruled header panel holding numbered labels. Dispose releases the component container only when
' called with disposing True and the container exists. The Finally block makes the base form's
' Dispose run even if disposing the components throws. Three private fields hold per-form state: a
' back color saved for read-only items in simple-search and normal display, a Control reference,
' and a company-code string.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormOutOperatorDir
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents txtOperator3 As System.Windows.Forms.TextBox
    Friend WithEvents txtOperator4 As System.Windows.Forms.TextBox
    Friend WithEvents txtOperator5 As System.Windows.Forms.TextBox
    Friend WithEvents txtOperator6 As System.Windows.Forms.TextBox
    Friend WithEvents txtOperator7 As System.Windows.Forms.TextBox
    Friend WithEvents txtOperator8 As System.Windows.Forms.TextBox
    Friend WithEvents txtOperator9 As System.Windows.Forms.TextBox
    Friend WithEvents txtOperator10 As System.Windows.Forms.TextBox
    Friend WithEvents pnlHeader As System.Windows.Forms.Panel
    Friend WithEvents pnlFooter As System.Windows.Forms.Panel
    Friend WithEvents lblMsgCode As System.Windows.Forms.Label
    Friend WithEvents lblMsgName As System.Windows.Forms.Label
    Friend WithEvents lblTime As System.Windows.Forms.Label
    Friend WithEvents lblDate As System.Windows.Forms.Label
    Friend WithEvents lblFormName As System.Windows.Forms.Label
    Friend WithEvents pnlKeisenHeader As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label

    ' タイトルとして表示するシステム名
    ' タイトルとして表示する画面ID
    ' タイトルとして表示する画面名

    '色退避用(簡易検索と通常表示の読み取り専用項目)
    Private l_BeforeBackColor As Drawing.Color

    'コントロール
    Private l_cCtrl As Control

    '会社コード
    Private l_CompCd As String

End Class
