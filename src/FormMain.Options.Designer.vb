Partial Class FormMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents FontInfoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents chkStraightPrimaryDia As System.Windows.Forms.CheckBox
    Friend WithEvents chkStraightPerUnitDia As System.Windows.Forms.CheckBox
    Friend WithEvents rbtLeftDown As System.Windows.Forms.RadioButton
    Friend WithEvents rbtLeftUp As System.Windows.Forms.RadioButton
    Friend WithEvents ColorsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ForeColorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColorDialog As System.Windows.Forms.ColorDialog
    Friend WithEvents chkNoArrow As System.Windows.Forms.CheckBox
    Friend WithEvents CopyAsPngToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyBMPAsTIFFToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents chkDynamic0 As System.Windows.Forms.CheckBox
    Friend WithEvents chkDynamic1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkDynamic2 As System.Windows.Forms.CheckBox
End Class
