' Holds the designer-side half of a Windows Forms form: the fields for its text boxes, labels,
' combo box and panels, and the disposal of its component container. The controls are declared
' WithEvents so that other methods of the class can handle their events through Handles clauses.
' Dispose frees the designer's components only on an explicit dispose and then always passes to
' the base Form. Two private fields keep a saved background Color and a Control reference for the
' rest of the class.
Imports System.Runtime.InteropServices.Marshal
Imports System.Math
Imports log4net

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormOutCarDir
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes the base Form dispose even if disposing the components throws, so
        ' the window and its child controls are still released.
        Try
            ' When disposing is False the call comes from finalization, where other managed
            ' objects must not be touched; components stays Nothing if the designer registered no
            ' components, and AndAlso skips the call then.
            If disposing AndAlso components IsNot Nothing Then
                ' Disposes every component that the designer added to this container, not the
                ' controls themselves.
                components.Dispose()
            End If
        Finally
            ' Passing the same flag lets Form dispose its child controls and handle only on the
            ' explicit path.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because the field is WithEvents, assigning a different TextBox to it moves any Handles-bound
    ''' handlers from the old control to the new one.
    ''' </summary>
    Friend WithEvents txtKojiName As System.Windows.Forms.TextBox
    Friend WithEvents txtUntenName As System.Windows.Forms.TextBox
    Friend WithEvents txtCarNo As System.Windows.Forms.TextBox
    Friend WithEvents lblCarNo As System.Windows.Forms.Label
    Friend WithEvents lblTeishuTsuYmd As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtTeishutsuHi As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtTeishutsuTsuki As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    ''' <summary>
    ''' The only ComboBox among these fields; like the others, its Handles-bound events follow
    ''' whatever instance the field holds.
    ''' </summary>
    Friend WithEvents cmbTeishutsuNengo As System.Windows.Forms.ComboBox
    Friend WithEvents txtTeishutsuNen As System.Windows.Forms.TextBox
    ''' <summary>
    ''' A Panel disposes any controls it contains when it is disposed, so children inside it are
    ''' released along with it.
    ''' </summary>
    Friend WithEvents pnlHeader As System.Windows.Forms.Panel
    Friend WithEvents lblTime As System.Windows.Forms.Label
    Friend WithEvents lblDate As System.Windows.Forms.Label
    Friend WithEvents lblFormName As System.Windows.Forms.Label
    Friend WithEvents pnlKeisenHeader As System.Windows.Forms.Panel
    Friend WithEvents pnlFooter As System.Windows.Forms.Panel
    Friend WithEvents lblMsgCode As System.Windows.Forms.Label
    Friend WithEvents lblMsgName As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label

#Region "変数定義"

    '******************************************************************************
    '・ログ出力用オブジェクト
    '******************************************************************************

    '******************************************************************************
    '・画面に表示するシステム名、画面ID、画面名称
    '******************************************************************************

    '******************************************************************************
    'l_BeforeBackColor：バックグラウンドカラー退避用変数
    '******************************************************************************
    Private l_BeforeBackColor As Color

    '******************************************************************************
    'l_strDairiCd：代理店コード保持用変数
    '******************************************************************************

    '******************************************************************************
    'l_strUntenshuCd：運転手コード保持用変数
    '******************************************************************************

    '******************************************************************************
    'l_strCarCd：車輌コード保持用
    '******************************************************************************

    '******************************************************************************
    'l_cCtrl：現在アクティブなコントロール格納用
    '******************************************************************************
    Private l_cCtrl As Control


    '******************************************************************************
    'l_IsExists：データの有無の格納用配列
    '******************************************************************************
    ''' <summary>
    ''' This string is Nothing until assigned, so calling a member on it before then throws.
    ''' </summary>
    Private l_CompCd As String
#End Region

End Class
