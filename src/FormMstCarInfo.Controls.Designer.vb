Partial Class FormMstCarInfo
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtShTsukiTo As System.Windows.Forms.TextBox
    Friend WithEvents lblSyakenToNen As System.Windows.Forms.Label
    Friend WithEvents cmbShNengoTo As System.Windows.Forms.ComboBox
    Friend WithEvents txtShNenTo As System.Windows.Forms.TextBox
    Friend WithEvents lblSyakenFromHi As System.Windows.Forms.Label
    Friend WithEvents txtShHiFrom As System.Windows.Forms.TextBox
    Friend WithEvents lblSyakenFromTsuki As System.Windows.Forms.Label
    Friend WithEvents txtShTsukiFrom As System.Windows.Forms.TextBox
    Friend WithEvents lblSyakenFromNen As System.Windows.Forms.Label
    Friend WithEvents cmbShNengoFrom As System.Windows.Forms.ComboBox
    Friend WithEvents txtShNenFrom As System.Windows.Forms.TextBox
    Friend WithEvents lblFromTo3 As System.Windows.Forms.Label
    Friend WithEvents lblJibaiToHi As System.Windows.Forms.Label
    Friend WithEvents txtJiHiTo As System.Windows.Forms.TextBox
    Friend WithEvents lblJibaiToTsuki As System.Windows.Forms.Label
    Friend WithEvents txtJiTsukiTo As System.Windows.Forms.TextBox
    Friend WithEvents lblJibaiToNen As System.Windows.Forms.Label
    Friend WithEvents cmbJiNengoTo As System.Windows.Forms.ComboBox
    Friend WithEvents txtJiNenTo As System.Windows.Forms.TextBox
    Friend WithEvents lblJibaiFromHi As System.Windows.Forms.Label
    Friend WithEvents txtJiHiFrom As System.Windows.Forms.TextBox
    Friend WithEvents lblJibaiFromTsuki As System.Windows.Forms.Label
    Friend WithEvents txtJiTsukiFrom As System.Windows.Forms.TextBox
    Friend WithEvents lblJibaiFromNen As System.Windows.Forms.Label
    Friend WithEvents cmbJiNengoFrom As System.Windows.Forms.ComboBox
    Friend WithEvents txtJiNenFrom As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents lblNinniToHi As System.Windows.Forms.Label
    Friend WithEvents txtNiHiTo As System.Windows.Forms.TextBox
    Friend WithEvents lblNinniToTsuki As System.Windows.Forms.Label
    Friend WithEvents txtNiTsukiTo As System.Windows.Forms.TextBox
    Friend WithEvents lblNinniToNen As System.Windows.Forms.Label
    Friend WithEvents cmbNiNengoTo As System.Windows.Forms.ComboBox
    Friend WithEvents txtNiNenTo As System.Windows.Forms.TextBox
    Friend WithEvents lblNinniFromHi As System.Windows.Forms.Label
    Friend WithEvents txtNiHiFrom As System.Windows.Forms.TextBox
    Friend WithEvents lblNinniFromTsuki As System.Windows.Forms.Label
    Friend WithEvents txtNiTsukiFrom As System.Windows.Forms.TextBox
    Friend WithEvents lblNinniFromNen As System.Windows.Forms.Label
    Friend WithEvents cmbNiNengoFrom As System.Windows.Forms.ComboBox
    Friend WithEvents txtNiNenFrom As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents chkTaijin As System.Windows.Forms.CheckBox
    Friend WithEvents chkTaibutsu As System.Windows.Forms.CheckBox

End Class
