' Declares the controls of a Windows Forms form as WithEvents fields and releases the form's
' component container before the base form is disposed. The Friend fields can be reached from
' other code in the same assembly. The form also keeps a saved background color and a control
' reference as private state.
Option Explicit On

Imports log4net
Imports System
Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormMstCarInfo
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The container is released only on an explicit Dispose call (disposing is True) and
            ' only if it was created; on a finalizer call, managed objects are left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs in Finally so the base form still releases its own resources even if disposing
            ' the container throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods with Handles clauses on these controls receive their events;
    ''' assigning a new control to a field moves those handlers to the new control.
    ''' </summary>
    Friend WithEvents chkToujousha As System.Windows.Forms.CheckBox
    Friend WithEvents lblMode As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents pnlInfo As System.Windows.Forms.Panel
    Friend WithEvents lblInfo1 As System.Windows.Forms.Label
    Friend WithEvents txtColor As System.Windows.Forms.TextBox
    Friend WithEvents lblColor As System.Windows.Forms.Label
    Friend WithEvents txtShashu As System.Windows.Forms.TextBox
    Friend WithEvents lblShashu As System.Windows.Forms.Label
    Friend WithEvents pnlKeisenHeader As System.Windows.Forms.Panel
    Friend WithEvents pnlHeader As System.Windows.Forms.Panel
    Friend WithEvents lblTime As System.Windows.Forms.Label
    Friend WithEvents lblDate As System.Windows.Forms.Label
    Friend WithEvents lblFormName As System.Windows.Forms.Label
    Friend WithEvents pnlFooter As System.Windows.Forms.Panel
    Friend WithEvents lblMsgCode As System.Windows.Forms.Label
    Friend WithEvents lblMsgName As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel

#Region "変数定義"
    ''↓↓2014/11/12 ADD BEGIN
    ''↑↑2014/11/12 ADD END
    '車情報マスタ変更用
    Dim l_BeforeBackColor As Drawing.Color
    '50. 追加 START
    '50. 追加 END
    '2015/07/06 車番マスタ変更 追加 START --------------------------------------------------------------
    ' 車番マスタより取得した初期項目値を格納
    '2015/07/06 車番マスタ変更 追加 E N D --------------------------------------------------------------

    Private l_cCtrl As Control

#End Region

End Class
