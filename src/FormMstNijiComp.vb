' Declares the fields behind a Windows Forms form: its controls, a per-class logger, title text, a
' saved color, an update flag, a helper object and two string values. Dispose releases the
' designer component container before handing off to the base form's Dispose.
Imports log4net

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormMstNijiComp
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base Dispose run even if disposing the component container throws.
        Try
            ' Components are released only on an explicit Dispose call, where disposing is True,
            ' and only if the container was created.
            If disposing AndAlso components IsNot Nothing Then

                components.Dispose()

            End If
        Finally
            ' The base form disposes its own controls and window handle, so it must run on both
            ' the True and False paths.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handler methods attach to these controls with Handles clauses.
    ''' </summary>
    Friend WithEvents txtFaxNo As System.Windows.Forms.TextBox
    Friend WithEvents lblFaxNo As System.Windows.Forms.Label
    Friend WithEvents txtAddress As System.Windows.Forms.TextBox
    Friend WithEvents lblAddress As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtZip2 As System.Windows.Forms.TextBox
    Friend WithEvents txtZip1 As System.Windows.Forms.TextBox
    Friend WithEvents lblZip As System.Windows.Forms.Label
    Friend WithEvents txtTelNo As System.Windows.Forms.TextBox
    Friend WithEvents lblTelNo As System.Windows.Forms.Label
    Friend WithEvents txtMailAddress As System.Windows.Forms.TextBox
    Friend WithEvents lblMailAddress As System.Windows.Forms.Label
    Friend WithEvents txtDaihyoName As System.Windows.Forms.TextBox
    Friend WithEvents lblDaihyoName As System.Windows.Forms.Label
    Friend WithEvents rdoTokuRousaiYes As System.Windows.Forms.RadioButton
    Friend WithEvents rdoTokuRousaiNo As System.Windows.Forms.RadioButton
    Friend WithEvents pnlTokuRousai As System.Windows.Forms.Panel
    Friend WithEvents lblTorihikisaki2 As System.Windows.Forms.Label
    Friend WithEvents lblMode As System.Windows.Forms.Label
    Friend WithEvents tspFunc11 As System.Windows.Forms.ToolStripButton
    Friend WithEvents pnlKeisenHeader As System.Windows.Forms.Panel
    Friend WithEvents pnlHeader As System.Windows.Forms.Panel
    Friend WithEvents lblTime As System.Windows.Forms.Label
    Friend WithEvents lblDate As System.Windows.Forms.Label
    Friend WithEvents lblFormName As System.Windows.Forms.Label
    Friend WithEvents pnlFooter As System.Windows.Forms.Panel
    Friend WithEvents lblMsgCode As System.Windows.Forms.Label
    Friend WithEvents lblMsgName As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents pnlInfo As System.Windows.Forms.Panel
    Friend WithEvents lblInfo1 As System.Windows.Forms.Label

    '   ログ出力宣言
    Private L_log As ILog = LogManager.GetLogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType)

    Protected l_Title_SystemName As String      'システム名称
    Protected l_Title_FormID As String          '画面ID
    Protected l_Title_FormName As String        '画面名称

    Private l_BeforeBackColor As Color          '移動前の色

    ''' <summary>
    ''' Starts as False until some code sets it.
    ''' </summary>
    Private lv_UpdateFlg As Boolean

    ''' <summary>
    ''' Holds Nothing until an instance is assigned, so calls through it before then throw
    ''' NullReferenceException.
    ''' </summary>
    Private SMFunc As SagMeiboFunc

    ''' <summary>
    ''' Like l_strCompCd below, this starts as Nothing rather than an empty string, so string
    ''' comparisons must allow for that.
    ''' </summary>
    Private l_Kbn As String

    Private l_strCompCd As String

End Class
