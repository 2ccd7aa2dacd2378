' Holds the designer-side state of an operator master registration form: the controls, declared
' WithEvents so Handles clauses can bind their events, plus a logger, the title strings and
' working fields. The fields cover an update flag, operator and company codes, and the control
' used for focus handling. Its only logic is disposal, which releases designer components before
' the base form.
Imports System.Data.SqlClient
Imports log4net

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormMstOperator
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base Dispose run even if releasing the components container
        ' throws.
        Try
            ' Components are released only on explicit disposal; components stays Nothing when the
            ' designer created no components, so the check also avoids a null call.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base Form call tears down the window handle and child controls, so it must run
            ' on both the disposing and finalizer paths.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Reassigning a WithEvents field detaches Handles-bound handlers from the old control and
    ''' attaches them to the new one.
    ''' </summary>
    Friend WithEvents lblShurouSai As System.Windows.Forms.Label
    Friend WithEvents txtShurouNenrei As System.Windows.Forms.TextBox
    Friend WithEvents lblShurouNenrei As System.Windows.Forms.Label
    Friend WithEvents txtNenkinNo As System.Windows.Forms.TextBox
    Friend WithEvents lblNenkinNo As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtKenkoKigenHi As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtKenkoKigenTsuki As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cmbKenkoKigenNengo As System.Windows.Forms.ComboBox
    Friend WithEvents txtKenkoKigenNen As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtMenkyo06 As System.Windows.Forms.TextBox
    Friend WithEvents txtGinou06 As System.Windows.Forms.TextBox
    Friend WithEvents txtYatoi06 As System.Windows.Forms.TextBox
    Friend WithEvents tspFunc8 As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmbShokushu As System.Windows.Forms.ComboBox
    Friend WithEvents pnlFooter As System.Windows.Forms.Panel
    Friend WithEvents lblMsgCode As System.Windows.Forms.Label
    Friend WithEvents lblMsgName As System.Windows.Forms.Label
    Friend WithEvents pnlKeisenHeader As System.Windows.Forms.Panel
    Friend WithEvents pnlHeader As System.Windows.Forms.Panel
    Friend WithEvents lblTime As System.Windows.Forms.Label
    Friend WithEvents lblDate As System.Windows.Forms.Label
    Friend WithEvents lblFormName As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents pnlInfo As System.Windows.Forms.Panel
    Friend WithEvents lblInfo1 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblMode As System.Windows.Forms.Label

    '----------------------------------------
    ' メンバ変数定義
    '----------------------------------------
    Private L_log As ILog = LogManager.GetLogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType)

    ' 共通
    Protected l_Title_SystemName As String                       ' FormがTagにもつシステム名称を保持
    Protected l_Title_FormID As String                           ' FormがTagにもつフォームIDを保持
    ''' <summary>
    ''' Only the form name has a default; the system name and form ID stay Nothing until assigned.
    ''' </summary>
    Protected l_Title_FormName As String = "作業員マスタ登録"      ' FormがTagにもつフォーム名称を保持

    ' 独自
    Private l_BeforeBackColor As Color
    ''' <summary>
    ''' As a Boolean field this starts False, so no update is flagged until code sets it.
    ''' </summary>
    Dim lv_UpdateFlg As Boolean

    Dim SMFunc As SagMeiboFunc
    Dim l_strOpeCd As String
    Dim l_strCompCd As String

    '' フォーカス制御用
    Private l_cCtrl As Control

End Class
