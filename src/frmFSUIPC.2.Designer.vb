Partial Class frmFSUIPC
    Inherits System.Windows.Forms.Form

    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripExit As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripHelp As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ContentsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RenrifenWebsiteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPageSettings As System.Windows.Forms.TabPage
    Friend WithEvents TabPageView As System.Windows.Forms.TabPage
    Friend WithEvents cbxDescr1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents cbxCat1 As System.Windows.Forms.ComboBox
    Friend WithEvents tbxOffset1 As System.Windows.Forms.TextBox
    Friend WithEvents lblNo1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cbxType1 As System.Windows.Forms.ComboBox
    Friend WithEvents tbxCalc1 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents cbxType5 As System.Windows.Forms.ComboBox
    Friend WithEvents tbxCalc5 As System.Windows.Forms.TextBox
    Friend WithEvents cbxDescr5 As System.Windows.Forms.ComboBox
    Friend WithEvents cbxCat5 As System.Windows.Forms.ComboBox
    Friend WithEvents tbxOffset5 As System.Windows.Forms.TextBox
    Friend WithEvents lblNo5 As System.Windows.Forms.Label
    Friend WithEvents cbxType4 As System.Windows.Forms.ComboBox
    Friend WithEvents tbxCalc4 As System.Windows.Forms.TextBox
    Friend WithEvents cbxDescr4 As System.Windows.Forms.ComboBox
    Friend WithEvents cbxCat4 As System.Windows.Forms.ComboBox
    Friend WithEvents tbxOffset4 As System.Windows.Forms.TextBox
    Friend WithEvents lblNo4 As System.Windows.Forms.Label
    Friend WithEvents cbxType3 As System.Windows.Forms.ComboBox
    Friend WithEvents tbxCalc3 As System.Windows.Forms.TextBox
    Friend WithEvents cbxDescr3 As System.Windows.Forms.ComboBox
    Friend WithEvents cbxCat3 As System.Windows.Forms.ComboBox
    Friend WithEvents tbxOffset3 As System.Windows.Forms.TextBox
    Friend WithEvents lblNo3 As System.Windows.Forms.Label
    Friend WithEvents cbxType2 As System.Windows.Forms.ComboBox
    Friend WithEvents tbxCalc2 As System.Windows.Forms.TextBox
    Friend WithEvents cbxDescr2 As System.Windows.Forms.ComboBox
    Friend WithEvents cbxCat2 As System.Windows.Forms.ComboBox
    Friend WithEvents tbxOffset2 As System.Windows.Forms.TextBox
    Friend WithEvents lblNo2 As System.Windows.Forms.Label
    Friend WithEvents cbxType8 As System.Windows.Forms.ComboBox
    Friend WithEvents tbxCalc8 As System.Windows.Forms.TextBox
    Friend WithEvents cbxDescr8 As System.Windows.Forms.ComboBox
    Friend WithEvents cbxCat8 As System.Windows.Forms.ComboBox
    Friend WithEvents tbxOffset8 As System.Windows.Forms.TextBox
    Friend WithEvents lblNo8 As System.Windows.Forms.Label
    Friend WithEvents cbxType7 As System.Windows.Forms.ComboBox
    Friend WithEvents tbxCalc7 As System.Windows.Forms.TextBox

End Class
