Partial Class FormMstCarInfo
    Inherits System.Windows.Forms.Form


    Protected WithEvents toolStrip As System.Windows.Forms.ToolStrip
    Protected WithEvents tspFunc2 As System.Windows.Forms.ToolStripButton
    Protected WithEvents tspFunc3 As System.Windows.Forms.ToolStripButton
    Protected WithEvents tspFunc4 As System.Windows.Forms.ToolStripButton
    Protected WithEvents tspFunc5 As System.Windows.Forms.ToolStripButton
    Protected WithEvents tspFunc6 As System.Windows.Forms.ToolStripButton
    Protected WithEvents tspFunc7 As System.Windows.Forms.ToolStripButton
    Protected WithEvents tspFunc9 As System.Windows.Forms.ToolStripButton
    Protected WithEvents tspFunc10 As System.Windows.Forms.ToolStripButton
    Protected WithEvents tspFunc11 As System.Windows.Forms.ToolStripButton
    Protected WithEvents tspFunc12 As System.Windows.Forms.ToolStripButton
    Protected WithEvents tspSeparator1 As System.Windows.Forms.ToolStripSeparator
    Protected WithEvents tspSeparator2 As System.Windows.Forms.ToolStripSeparator
    Protected WithEvents tspSeparator3 As System.Windows.Forms.ToolStripSeparator
    Protected WithEvents tspSeparator4 As System.Windows.Forms.ToolStripSeparator
    Protected WithEvents tspSeparator5 As System.Windows.Forms.ToolStripSeparator
    Protected WithEvents tspSeparator6 As System.Windows.Forms.ToolStripSeparator
    Protected WithEvents tspSeparator7 As System.Windows.Forms.ToolStripSeparator
    Protected WithEvents tspSeparator8 As System.Windows.Forms.ToolStripSeparator
    Protected WithEvents tspSeparator9 As System.Windows.Forms.ToolStripSeparator
    Protected WithEvents tspSeparator10 As System.Windows.Forms.ToolStripSeparator
    Protected WithEvents tspSeparator11 As System.Windows.Forms.ToolStripSeparator
    Protected WithEvents tspFunc1 As System.Windows.Forms.ToolStripButton

    Friend WithEvents txtShoyushaName As System.Windows.Forms.TextBox
    Friend WithEvents lblShoyushaName As System.Windows.Forms.Label
    Friend WithEvents txtKatashiki As System.Windows.Forms.TextBox
    Friend WithEvents lblKatashiki As System.Windows.Forms.Label
    Friend WithEvents txtUntenKanriName As System.Windows.Forms.TextBox
    Friend WithEvents lblUntenKAnriName As System.Windows.Forms.Label
    Friend WithEvents lblShakenKikan As System.Windows.Forms.Label
    Friend WithEvents txtJiShokenNo As System.Windows.Forms.TextBox
    Friend WithEvents lblJiShokenNo As System.Windows.Forms.Label
    Friend WithEvents txtJiCompName As System.Windows.Forms.TextBox
    Friend WithEvents lblJiCompName As System.Windows.Forms.Label
    Friend WithEvents txtNiCompName As System.Windows.Forms.TextBox
    Friend WithEvents lblNiCompName As System.Windows.Forms.Label
    Friend WithEvents lblJiKikan As System.Windows.Forms.Label
    Friend WithEvents lblNiKikan As System.Windows.Forms.Label
    Friend WithEvents txtNiTojosha As System.Windows.Forms.TextBox
    Friend WithEvents lblNiTojosha As System.Windows.Forms.Label
    Friend WithEvents txtNiTaibutsu As System.Windows.Forms.TextBox
    Friend WithEvents lblNiTaibutsu As System.Windows.Forms.Label
    Friend WithEvents txtNiTaijin As System.Windows.Forms.TextBox
    Friend WithEvents lblNiTaijin As System.Windows.Forms.Label
    Friend WithEvents txtNiShokenNo As System.Windows.Forms.TextBox
    Friend WithEvents lblNiShokenNo As System.Windows.Forms.Label
    Friend WithEvents txtCarNo As System.Windows.Forms.TextBox
    Friend WithEvents lblCarNo As System.Windows.Forms.Label
    Friend WithEvents lblKingak1 As System.Windows.Forms.Label
    Friend WithEvents lblKingak2 As System.Windows.Forms.Label
    Friend WithEvents lblKingak3 As System.Windows.Forms.Label
    Friend WithEvents lblSyakenToHi As System.Windows.Forms.Label
    Friend WithEvents txtShHiTo As System.Windows.Forms.TextBox
    Friend WithEvents lblSyakenToTsuki As System.Windows.Forms.Label
End Class
