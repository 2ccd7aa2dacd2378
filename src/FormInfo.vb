' Shows a post-purchase thank-you window whose close box is disabled, so the user leaves through
' the button, which closes it. The constructor builds the controls, sets the caption and prefixes
' the message label with a shared title; sendMenu hides this form, shows the menu modally, then
' closes this form.
Imports log4net
''' <summary>
''' Form情報フォーム
''' </summary>
''' <remarks></remarks>
Public Class FormInfo

    '実行中のシステム名
    Protected l_Title_SystemName As String = String.Empty

    'メニュー画面移動時メニューに表示する為のID
    Protected l_Title_FormID As String = String.Empty

    'メニュー画面移動時メニューに表示する為の表示名
    Protected l_Title_FormName As String = String.Empty

    Private dt As New DataTable

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
        Try
            InitializeComponent()
            ' Must run after InitializeComponent, because it writes to lblMes2, which exists only
            ' once the designer code has created it.
            iniForm()
        Catch ex As Exception
            Throw

        End Try
    End Sub

    ''' <summary>
    ''' 閉じるボタンが押された時に閉じると言う動作をOFFする
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides ReadOnly Property CreateParams() As System.Windows.Forms.CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            ' Or-ing in &H200 (the Win32 CS_NOCLOSE class style) greys out the close box and keeps
            ' the base class's other styles.
            cp.ClassStyle = cp.ClassStyle Or &H200
            Return cp
        End Get
    End Property

    '=========================================================
    ' ｲﾍﾞﾝﾄ処理
    '=========================================================
    ''' <summary>
    ''' メニューボタン押下時処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        Close()

    End Sub

#Region "メニュー画面処理"
    ''' <summary>
    ''' 標準メソッド:Form部品の項目を初期化する処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub iniForm()
        Me.Text = "ご購入ありがとうございました。"
        Me.lblMes2.Text = SagMeiboConst.P_Title & Me.lblMes2.Text

    End Sub

    ''' <summary>
    ''' メニュー画面へ
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub sendMenu()
        Dim oFormMenu As New FormMenu()
        '自シート非表示
        Me.Hide()
        'メニュー画面表示
        oFormMenu.ShowDialog()
        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here.
        oFormMenu.Dispose()
        oFormMenu = Nothing
        Close()
    End Sub
#End Region

End Class
