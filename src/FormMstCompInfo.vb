' Designer part of the form: declares footer, message-label and group-box controls plus a stored
' background color, and releases the designer's component container on disposal.
Imports System.Runtime.InteropServices
Imports System.Drawing
Imports log4net
Imports DAO = Dalbedor.DAO
Imports Common = Dalbedor.Common
Imports jp.co.norvevel.utility

''' <summary>
''' 【一次店情報】のクラス
''' </summary>
''' <remarks></remarks>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormMstCompInfo
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are released only on explicit disposal, and only when the container was
            ' created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' This sits in Finally so base cleanup runs even if releasing the components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents pnlFooter As System.Windows.Forms.Panel
    Friend WithEvents lblMsgCode As System.Windows.Forms.Label
    Friend WithEvents lblMsgName As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox

    ''' <summary>
    ''' Defaults to Color.Empty until assigned.
    ''' </summary>
    Private l_BeforeBackColor As Color

End Class
