Partial Class frmCus
    Inherits System.Windows.Forms.Form

    Friend WithEvents ToolStripMenuItemLXRAdd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemLXREdit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemLXRDel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItemLXRRef As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DataGridViewBF As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents ContextMenuStripBF As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents addBFToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents editBFToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents delBFToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents reBFToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DataGridViewYY As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents ContextMenuStripYY As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents addYYToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents editYYToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents delYYToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 刷新ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStripOrder As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuOrderAdd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuOrderEdit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuOrderDel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItemOrderRefref As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStripTH As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItemDelTH As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DataGridViewTH As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents GroupPanel1 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents DataGridViewOrderList As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents DataGridViewOrder As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents ExpandableSplitter1 As DevComponents.DotNetBar.ExpandableSplitter
    Friend WithEvents txtTellogID As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents btnCusFind As System.Windows.Forms.Button
    Friend WithEvents ComboBoxExTHRemark As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents PanelTHRemark As System.Windows.Forms.Panel
    Friend WithEvents TextBoxTHRemark As System.Windows.Forms.TextBox
    Friend WithEvents ButtonCloseTHRemark As System.Windows.Forms.Button
    Friend WithEvents ButtonEnterTHRemark As System.Windows.Forms.Button
End Class
