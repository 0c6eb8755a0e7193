Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents OpenToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents SaveToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton9 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton8 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel3 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripTextBox3 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripLabel5 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSplitButton1 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripButton7 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel4 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripTextBox4 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents StatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel5 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripProgressBar1 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents ToolStripStatusLabel6 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents 语言LanguageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 简体中文ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 英文EnglishToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HMC4000MPUMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HMC4000MPUMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HMC4000MPUMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HMC4000M_CANMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HMC4000M_MPUMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HMC4000M_CANMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HMC4000M_MPUMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HMC4000M_CANMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HMC4000M_MPUMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 停止位ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem8 As System.Windows.Forms.ToolStripMenuItem
End Class
