Partial Class FormMstOperator
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtKenTsuki As System.Windows.Forms.TextBox
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents cmbKenNengo As System.Windows.Forms.ComboBox
    Friend WithEvents txtKenNen As System.Windows.Forms.TextBox
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents txtTKenHi As System.Windows.Forms.TextBox
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents txtTKenTsuki As System.Windows.Forms.TextBox
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents cmbTKenNengo As System.Windows.Forms.ComboBox
    Friend WithEvents txtTKenNen As System.Windows.Forms.TextBox
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents txtKoyoHi As System.Windows.Forms.TextBox
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents txtKoyoTsuki As System.Windows.Forms.TextBox
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents cmbKoyoNengo As System.Windows.Forms.ComboBox
    Friend WithEvents txtKoyoNen As System.Windows.Forms.TextBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents txtUnHi As System.Windows.Forms.TextBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents txtUnTsuki As System.Windows.Forms.TextBox
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents cmbUnNengo As System.Windows.Forms.ComboBox
    Friend WithEvents txtUnNen As System.Windows.Forms.TextBox
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents txtMenkyoNo As System.Windows.Forms.TextBox
    Friend WithEvents lblMenkyoNo As System.Windows.Forms.Label
    Friend WithEvents cmbTKenShurui As System.Windows.Forms.ComboBox
    Friend WithEvents chkRenAddress As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtOyaHi As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtOyaTsuki As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmbOyaNengo As System.Windows.Forms.ComboBox
    Friend WithEvents txtOyaNen As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtRenZip2 As System.Windows.Forms.TextBox
    Friend WithEvents txtRenZip1 As System.Windows.Forms.TextBox
    Friend WithEvents lblRenZip As System.Windows.Forms.Label
    Friend WithEvents txtSyozokuComp As System.Windows.Forms.TextBox
End Class
